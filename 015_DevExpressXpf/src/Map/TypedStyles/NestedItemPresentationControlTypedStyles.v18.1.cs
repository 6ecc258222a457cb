/*
 * Provides a style whose target type is NestedItemPresentationControl and a matching trigger
 * extension. Both build on the plain Control style classes and add no properties.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region NestedItemPresentationControl
    public class NestedItemPresentationControlStyle : ControlStyle {
        protected override System.Type GetTargetType() { return typeof(NestedItemPresentationControl); }
    }
    public class NestedItemPresentationControlTriggerExtension : ControlTriggerExtension { }
    #endregion NestedItemPresentationControl
}
