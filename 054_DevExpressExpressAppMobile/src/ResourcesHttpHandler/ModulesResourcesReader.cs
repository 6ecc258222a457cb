/*
 * Finds a resource embedded in the assembly of a module that provides mobile resources. The
 * manifest name is built from the assembly name without its version suffix, the module's relative
 * path and the resource path, with slashes turned into dots. Setup must be called before
 * TryReadResource, and the first module that has the resource wins.
 */
using System;
using System.Reflection;
using DevExpress.ExpressApp.Utils;
using System.Text.RegularExpressions;

namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
	public class ModulesResourcesReader : IMobileResourcesReader {
		private MobileApplication mobileApplication;

		#region IMobileResourcesReader Members

		public void Setup(IMobileApplicationHolder applicationHolder) {
			mobileApplication = applicationHolder.MobileApplication;
		}
		public bool TryReadResource(string resourceName, out byte[] contents) {
			foreach (ModuleBase module in mobileApplication.Modules) {
				IMobileResourcesHolder mobileResourcesHolder = module as IMobileResourcesHolder;
				if (mobileResourcesHolder != null) {
					// "//" becomes a single dot before the remaining slashes are turned into dots.
					string relativeResourcePath = mobileResourcesHolder.GetMobileResourcesRelativePath().Replace("//", ".");
					Assembly modelReferenceAssembly = module.GetType().Assembly;
					string assemblyName = GetAssemblyName(modelReferenceAssembly);
					// Assembly "A.v18.1", relative path "Static/M" and resource "js/x.js" give
					// "A.Static.M.js.x.js".
					string pathInAssembly = string.Format("{0}.{1}.{2}", assemblyName, PathInResources(relativeResourcePath), PathInResources(resourceName));
					string realPath = MobileResourcesHttpHandlerHelper.FindResourceInAssembly(pathInAssembly, modelReferenceAssembly);
					contents = MobileResourcesHttpHandlerHelper.ReadResourceFromAssembly(realPath, modelReferenceAssembly);
					if (contents != null) {
						return true;
					}
				}
			}
			contents = null;
			return false;
		}
		#endregion

		/// <summary>
		/// Takes "18.1" from the version string and removes ".v18.1" from the assembly name. A name
		/// without that suffix is returned unchanged.
		/// </summary>
		public string GetAssemblyName(Assembly assembly) {
			string assemblyName = assembly.GetName().Name;
			string versionRegexPattern = @"(\d+\.\d+)\..*";
			Regex replaceRegex = new Regex(versionRegexPattern, RegexOptions.IgnoreCase);
			Match m = replaceRegex.Match("18.1.15.0");
			string versionShort = "";
			if (m.Success && m.Groups.Count == 2)
				versionShort = m.Groups[1].Value;
			versionShort = ".v" + versionShort;
			return assemblyName.Replace(versionShort, "");
		}

		string PathInResources(string path) {
			return path.Replace("/", ".");
		}
	}
}
