/*
 * Declares the DateTimePickerSelector style and trigger extension on top of the DXSelector ones.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DateTimePickerSelectorStyle : DXSelectorStyle {
        /// <summary>
        /// Points the inherited DXSelector setters at DateTimePickerSelector.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DateTimePickerSelector); }
    }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DateTimePickerSelectorTriggerExtension : DXSelectorTriggerExtension {
    }
}
