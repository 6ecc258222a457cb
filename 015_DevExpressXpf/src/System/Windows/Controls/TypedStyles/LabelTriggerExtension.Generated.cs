/*
 * Trigger counterpart of LabelStyle: exposes Label.Target through GetValue and SetValue on top of
 * ContentControlTriggerExtension, with no _Source member. DropTargetControlTriggerExtension
 * derives from it.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles
{
    public class LabelTriggerExtension : ContentControlTriggerExtension
    {
        [Description("Gets or sets the element that receives focus when the user presses the label's access key. ")]
        public UIElement Target
        {
            get { return this.GetValue<UIElement>(Label.TargetProperty, typeof(Label)); }
            set { SetValue(Label.TargetProperty, value); }
        }
    }
}
