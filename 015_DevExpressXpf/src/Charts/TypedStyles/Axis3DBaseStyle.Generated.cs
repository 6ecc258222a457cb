/*
 * Adds the two crosshair-related dependency properties of Axis3DBase to the axis style chain. Each
 * is exposed as a typed member plus a MarkupExtension _Source member keyed on the same field. The
 * class sits between Axis3DStyle and the argument and Z axis styles, so both ArgumentAxis3DStyle
 * and ZAxis3DStyle inherit these members without redeclaring them.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Axis3DBaseStyle : DevExpress.Xpf.Charts.TypedStyles.Axis3DStyle
    {
        /// <summary>
        /// Returns Axis3DBase. ArgumentAxis3DStyle and ZAxis3DStyle each override this with their
        /// own axis type.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(Axis3DBase);
        }

        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairAxisLabelOptions")]
        public CrosshairAxisLabelOptions CrosshairAxisLabelOptions
        {
            // Both crosshair members use Axis3DBase as the owner type, so derived styles reach the
            // same keys.
            get { return this.GetValue<CrosshairAxisLabelOptions>(Axis3DBase.CrosshairAxisLabelOptionsProperty, typeof(Axis3DBase)); }
            set { SetValue(Axis3DBase.CrosshairAxisLabelOptionsProperty, value); }
        }

        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairAxisLabelOptions")]
        public System.Windows.Markup.MarkupExtension CrosshairAxisLabelOptions_Source
        {
            get { return GetSource_(Axis3DBase.CrosshairAxisLabelOptionsProperty); }
            set { SetSource(Axis3DBase.CrosshairAxisLabelOptionsProperty, value); }
        }

        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairLabelTemplate")]
        public DataTemplate CrosshairLabelTemplate
        {
            get { return this.GetValue<DataTemplate>(Axis3DBase.CrosshairLabelTemplateProperty, typeof(Axis3DBase)); }
            set { SetValue(Axis3DBase.CrosshairLabelTemplateProperty, value); }
        }

        [Category("Crosshair")]
        [DXTypedStyleDescription(typeof(Axis3DBase), "CrosshairLabelTemplate")]
        public System.Windows.Markup.MarkupExtension CrosshairLabelTemplate_Source
        {
            // Holds a markup extension in place of a DataTemplate object for
            // CrosshairLabelTemplateProperty.
            get { return GetSource_(Axis3DBase.CrosshairLabelTemplateProperty); }
            set { SetSource(Axis3DBase.CrosshairLabelTemplateProperty, value); }
        }
    }
}
