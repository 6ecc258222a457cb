/*
 * Serves static mobile resources embedded in the executing assembly. A request path is turned into
 * a resource name under a fixed prefix, matched to an actual resource in the assembly, and read
 * into bytes. Success means bytes came back.
 */
using System.Reflection;
namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
    public class XafMobileAssemblyResourcesReader : IMobileResourcesReader {
        public const string ResourcesPrefix = "DevExpress.ExpressApp.Mobile.Resources.Static.";
        /// <summary>
        /// No setup is needed; the holder is ignored.
        /// </summary>
        public void Setup(IMobileApplicationHolder applicationHolder) {
        }
        public bool TryReadResource(string resourceName, out byte[] contents) {
            string managedResourceName = CalculateResourceName(resourceName);
            string realAssemblyResourceName = MobileResourcesHttpHandlerHelper.FindResourceInAssembly(managedResourceName, Assembly.GetExecutingAssembly());
            contents = MobileResourcesHttpHandlerHelper.ReadResourceFromCurrentAssembly(realAssemblyResourceName);
            return contents != null;
        }
        public string CalculateResourceName(string path) {
            // Slashes become dots after the prefix, so "js/app.js" becomes the prefix followed by
            // "js.app.js".
            path = ResourcesPrefix + path.Replace("/", ".");
            return path;
        }
    }
}
