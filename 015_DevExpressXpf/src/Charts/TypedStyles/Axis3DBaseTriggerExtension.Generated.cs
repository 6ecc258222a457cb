/*
 * Trigger counterpart of Axis3DBaseStyle: exposes the same two crosshair properties of Axis3DBase
 * through GetValue and SetValue, without _Source members. ArgumentAxis3DTriggerExtension and
 * ZAxis3DTriggerExtension derive from it.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Axis3DBaseTriggerExtension : Axis3DTriggerExtension
    {
        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairAxisLabelOptions")]
        public CrosshairAxisLabelOptions CrosshairAxisLabelOptions
        {
            // Keyed on Axis3DBase.CrosshairAxisLabelOptionsProperty, the same field the style
            // class uses, so style and trigger target one setting.
            get { return this.GetValue<CrosshairAxisLabelOptions>(Axis3DBase.CrosshairAxisLabelOptionsProperty, typeof(Axis3DBase)); }
            set { SetValue(Axis3DBase.CrosshairAxisLabelOptionsProperty, value); }
        }

        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairLabelTemplate")]
        public DataTemplate CrosshairLabelTemplate
        {
            get { return this.GetValue<DataTemplate>(Axis3DBase.CrosshairLabelTemplateProperty, typeof(Axis3DBase)); }
            set { SetValue(Axis3DBase.CrosshairLabelTemplateProperty, value); }
        }
    }
}
