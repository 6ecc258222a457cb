/*
 * Trigger counterpart of DropTargetControlStyle: exposes DropTargetControl.Command through
 * GetValue and SetValue and inherits Target from LabelTriggerExtension, with no _Source member.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Input;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class DropTargetControlTriggerExtension : LabelTriggerExtension
    {
        [Category("Common")]
        [DXTypedStyleDescription(typeof(DropTargetControl), "Command")]
        public ICommand Command
        {
            get { return this.GetValue<ICommand>(DropTargetControl.CommandProperty, typeof(DropTargetControl)); }
            set { SetValue(DropTargetControl.CommandProperty, value); }
        }
    }
}
