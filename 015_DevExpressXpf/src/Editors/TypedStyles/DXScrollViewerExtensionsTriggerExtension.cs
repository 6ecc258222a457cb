/*
 * Gives the trigger extension a typed ScrollData property that reads and writes
 * DXScrollViewerExtensions.ScrollDataProperty; unlike the style, it has no markup-extension
 * counterpart.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerExtensionsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewerExtensions), nameof(ScrollData))]
        public ScrollData ScrollData { get { return this.GetValue<ScrollData>(DXScrollViewerExtensions.ScrollDataProperty, typeof(DXScrollViewerExtensions)); } set { SetValue(DXScrollViewerExtensions.ScrollDataProperty, value); } }
    }
}
