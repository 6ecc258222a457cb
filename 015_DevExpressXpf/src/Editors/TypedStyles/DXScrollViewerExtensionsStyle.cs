/*
 * Adds a typed accessor pair to the extensions style for the ScrollData property owned by
 * DXScrollViewerExtensions. One accessor takes a literal ScrollData value and the other takes a
 * markup extension.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerExtensionsStyle {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewerExtensions), nameof(ScrollData))]
        public ScrollData ScrollData { get { return this.GetValue<ScrollData>(DXScrollViewerExtensions.ScrollDataProperty, typeof(DXScrollViewerExtensions)); } set { SetValue(DXScrollViewerExtensions.ScrollDataProperty, value); } }
        /// <summary>
        /// It carries the same attribute arguments as the value accessor, so both members describe
        /// one dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewerExtensions), nameof(ScrollData))]
        public System.Windows.Markup.MarkupExtension ScrollData_Source { get { return GetSource_(DXScrollViewerExtensions.ScrollDataProperty); } set { SetSource(DXScrollViewerExtensions.ScrollDataProperty, value); } }
    }
}
