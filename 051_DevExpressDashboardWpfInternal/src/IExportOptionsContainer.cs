/*
 * An export options container with a caption, export action, and reset guarded by CanReset.
 */
namespace DevExpress.DashboardWpf.Internal {
    public interface IExportOptionsContainer {
        void Export();
        void Reset();
        string Caption { get; }
        bool CanReset();
    }
}
