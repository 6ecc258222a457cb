/*
 * Declares the ScrollData style and trigger extension, built on the FrameworkElement ones.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class ScrollDataStyle : System.Windows.TypedStyles.FrameworkElementStyle {
        /// <summary>
        /// Points the inherited FrameworkElement setters at ScrollData.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(ScrollData); }
    }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class ScrollDataTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
    }
}
