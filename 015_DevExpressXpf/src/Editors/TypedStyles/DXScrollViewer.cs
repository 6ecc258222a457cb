/*
 * Pairs a style and a trigger extension for DXScrollViewer, and both inherit the ScrollViewer
 * wrappers unchanged.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerStyle : System.Windows.Controls.TypedStyles.ScrollViewerStyle {
        /// <summary>
        /// Points the inherited ScrollViewer setters at DXScrollViewer.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DXScrollViewer); }
    }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerTriggerExtension : System.Windows.Controls.TypedStyles.ScrollViewerTriggerExtension {
    }
}
