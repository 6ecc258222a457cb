/*
 * Typed style and trigger extension for ScaleItemsControl, built on the items-control typed bases
 * and adding only the Scale property. The getter reads via GetValue with ScaleProperty and the
 * ScaleItemsControl type, the setter forwards to SetValue, and Scale_Source takes a
 * MarkupExtension for the same property.
 */
using System;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.TypedStyles
{
    public class ScaleItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle
    {
        /// <summary>
        /// Names ScaleItemsControl as the target type, replacing the one ItemsControlStyle reports.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(ScaleItemsControl); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleItemsControl), "Scale")]
        public double Scale { get { return this.GetValue<double>(ScaleItemsControl.ScaleProperty, typeof(ScaleItemsControl)); } set { SetValue(ScaleItemsControl.ScaleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleItemsControl), "Scale")]
        public MarkupExtension Scale_Source { get { return GetSource_(ScaleItemsControl.ScaleProperty); } set { SetSource(ScaleItemsControl.ScaleProperty, value); } }
    }
    public class ScaleItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension
    {
        /// <summary>
        /// The trigger member reads and writes ScaleProperty just like the style's Scale, and has
        /// no _Source companion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleItemsControl), "Scale")]
        public double Scale { get { return this.GetValue<double>(ScaleItemsControl.ScaleProperty, typeof(ScaleItemsControl)); } set { SetValue(ScaleItemsControl.ScaleProperty, value); } }
    }
}
