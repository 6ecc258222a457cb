/*
 * Exposes the three scale-option dependency properties of ArgumentAxis3D as strongly typed members
 * of a style class. Each property comes in two forms: a typed member that reads through GetValue
 * and writes through SetValue, and a _Source twin of type MarkupExtension that goes through
 * GetSource_ and SetSource. Both members of a pair are keyed on the same dependency-property
 * field, so they address one setting rather than two. The class inherits the crosshair members of
 * Axis3DBaseStyle and overrides GetTargetType to narrow the target to ArgumentAxis3D.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class ArgumentAxis3DStyle : DevExpress.Xpf.Charts.TypedStyles.Axis3DBaseStyle
    {
        /// <summary>
        /// Overrides the Axis3DBaseStyle answer. Because the call is virtual, a style of this class
        /// reports ArgumentAxis3D, while XAxis3DStyle and YAxis3DStyle override it again for their
        /// own axes.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(ArgumentAxis3D);
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "DateTimeScaleOptions")]
        public DateTimeScaleOptionsBase DateTimeScaleOptions
        {
            // The owner type passed beside the key is ArgumentAxis3D, the class that declares
            // DateTimeScaleOptionsProperty. The argument axis styles read through this field, not
            // through a base-class one.
            get { return this.GetValue<DateTimeScaleOptionsBase>(ArgumentAxis3D.DateTimeScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.DateTimeScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "DateTimeScaleOptions")]
        public System.Windows.Markup.MarkupExtension DateTimeScaleOptions_Source
        {
            // Reads through GetSource_ for the same key the typed DateTimeScaleOptions member
            // uses. A value that must be given as markup, which the DateTimeScaleOptionsBase-typed
            // member cannot hold, is set here.
            get { return GetSource_(ArgumentAxis3D.DateTimeScaleOptionsProperty); }
            set { SetSource(ArgumentAxis3D.DateTimeScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "NumericScaleOptions")]
        public NumericScaleOptionsBase NumericScaleOptions
        {
            get { return this.GetValue<NumericScaleOptionsBase>(ArgumentAxis3D.NumericScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "NumericScaleOptions")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source
        {
            get { return GetSource_(ArgumentAxis3D.NumericScaleOptionsProperty); }
            set { SetSource(ArgumentAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "QualitativeScaleOptions")]
        public QualitativeScaleOptions QualitativeScaleOptions
        {
            // QualitativeScaleOptions is a concrete type here, unlike the two Base-typed members
            // above, so only that class or its subclasses can be assigned.
            get { return this.GetValue<QualitativeScaleOptions>(ArgumentAxis3D.QualitativeScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.QualitativeScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "QualitativeScaleOptions")]
        public System.Windows.Markup.MarkupExtension QualitativeScaleOptions_Source
        {
            get { return GetSource_(ArgumentAxis3D.QualitativeScaleOptionsProperty); }
            set { SetSource(ArgumentAxis3D.QualitativeScaleOptionsProperty, value); }
        }
    }
}
