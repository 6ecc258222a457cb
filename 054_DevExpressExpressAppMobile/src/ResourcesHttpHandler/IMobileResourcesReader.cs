/*
 * Reads named mobile resources as bytes after setup with an application holder.
 */
namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
    public interface IMobileResourcesReader {
        void Setup(IMobileApplicationHolder applicationHolder);
        bool TryReadResource(string resourceName, out byte[] contents);
    }
}
