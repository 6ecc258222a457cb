/*
 * Trigger form of AttachedCommandStyle: exposes the attached Command property as a typed ICommand
 * through GetValue and SetValue, with no _Source form.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class AttachedCommandTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AttachedCommand), "Command")]
        public System.Windows.Input.ICommand Command { get { return GetValue<System.Windows.Input.ICommand>(AttachedCommand.CommandProperty, typeof(AttachedCommand)); } set { SetValue(AttachedCommand.CommandProperty, value); } }
    }
}
