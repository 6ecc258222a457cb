/*
 * Builds a style for DropTargetControl on top of LabelStyle. It adds the Command dependency
 * property as a typed ICommand member and as a MarkupExtension _Source member keyed on the same
 * field. The Target member of LabelStyle is inherited.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Input;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class DropTargetControlStyle : LabelStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(DropTargetControl);
        }

        [Category("Common")]
        [DXTypedStyleDescription(typeof(DropTargetControl), "Command")]
        public ICommand Command
        {
            // Reads with DropTargetControl as the owner type, the class that declares
            // CommandProperty.
            get { return this.GetValue<ICommand>(DropTargetControl.CommandProperty, typeof(DropTargetControl)); }
            set { SetValue(DropTargetControl.CommandProperty, value); }
        }

        [Category("Common")]
        [DXTypedStyleDescription(typeof(DropTargetControl), "Command")]
        public System.Windows.Markup.MarkupExtension Command_Source
        {
            // Lets Command be supplied as a markup extension, since the typed member accepts only
            // an ICommand.
            get { return GetSource_(DropTargetControl.CommandProperty); }
            set { SetSource(DropTargetControl.CommandProperty, value); }
        }
    }
}
