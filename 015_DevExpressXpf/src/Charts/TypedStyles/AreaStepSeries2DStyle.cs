/*
 * Adds the InvertedStep property to the typed style and trigger for AreaStepSeries2D, on top of
 * everything the area series style exposes. Each accessor goes through the shared base helpers
 * keyed by AreaStepSeries2D.InvertedStepProperty: the getter reads with GetValue, passing
 * AreaStepSeries2D as the owner type, and the setter stores the value via SetValue.
 */
using System;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AreaStepSeries2DStyle : DevExpress.Xpf.Charts.TypedStyles.AreaSeries2DStyle {
        protected override Type GetTargetType() {
            return typeof(AreaStepSeries2D);
        }

    #region InvertedStep
    [Category("Behavior")]
    [DXTypedStyleDescription(typeof(AreaStepSeries2D), "InvertedStep")]
    public bool InvertedStep {
    get { return GetValue<bool>(AreaStepSeries2D.InvertedStepProperty, typeof(AreaStepSeries2D)); }
    set { SetValue(AreaStepSeries2D.InvertedStepProperty, value); }
    }
    [Category("Behavior")]
    [DXTypedStyleDescription(typeof(AreaStepSeries2D), "InvertedStep")]
    public MarkupExtension InvertedStep_Source {
    // Companion to InvertedStep for markup-extension values such as a binding; it is keyed by the
    // same property, and the trigger extension below has no such companion, so triggers take only
    // a literal bool.
    get { return base.GetSource_(AreaStepSeries2D.InvertedStepProperty); }
    set { base.SetSource(AreaStepSeries2D.InvertedStepProperty, value); }
    }
#endregion InvertedStep
}
	public class AreaStepSeries2DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.AreaSeries2DTriggerExtension {
    #region InvertedStep
    [Category("Behavior")]
    [DXTypedStyleDescription(typeof(AreaStepSeries2D), "InvertedStep")]
    public bool InvertedStep {
    get { return GetValue<bool>(AreaStepSeries2D.InvertedStepProperty, typeof(AreaStepSeries2D)); }
    set { SetValue(AreaStepSeries2D.InvertedStepProperty, value); }
    }
#endregion InvertedStep
}
}
