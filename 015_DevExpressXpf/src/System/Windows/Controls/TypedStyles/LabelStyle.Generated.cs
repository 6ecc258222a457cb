/*
 * Style for the WPF Label built on ContentControlStyle. It adds Label.Target as a typed UIElement
 * member and as a MarkupExtension _Source member keyed on the same field. DropTargetControlStyle
 * derives from it.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles
{
    public class LabelStyle : ContentControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(Label);
        }

        [Description("Gets or sets the element that receives focus when the user presses the label's access key. ")]
        public UIElement Target
        {
            get { return this.GetValue<UIElement>(Label.TargetProperty, typeof(Label)); }
            set { SetValue(Label.TargetProperty, value); }
        }

        [Description("Gets or sets the element that receives focus when the user presses the label's access key. ")]
        public System.Windows.Markup.MarkupExtension Target_Source
        {
            // Lets Target be given as a markup extension, since the typed member accepts only a
            // UIElement.
            get { return GetSource_(Label.TargetProperty); }
            set { SetSource(Label.TargetProperty, value); }
        }
    }
}
