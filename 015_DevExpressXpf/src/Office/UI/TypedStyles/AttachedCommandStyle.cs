/*
 * Wraps the attached AttachedCommand.Command property as a typed ICommand property on a style,
 * with a _Source twin that takes a MarkupExtension. It derives directly from TypedStyleBase and
 * does not override GetTargetType.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class AttachedCommandStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AttachedCommand), "Command")]
        public System.Windows.Input.ICommand Command { get { return GetValue<System.Windows.Input.ICommand>(AttachedCommand.CommandProperty, typeof(AttachedCommand)); } set { SetValue(AttachedCommand.CommandProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AttachedCommand), "Command")]
        public System.Windows.Markup.MarkupExtension Command_Source { get { return GetSource_(AttachedCommand.CommandProperty); } set { SetSource(AttachedCommand.CommandProperty, value); } }
    }
}
