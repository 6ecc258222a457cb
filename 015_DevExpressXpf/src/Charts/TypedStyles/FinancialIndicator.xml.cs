/*
 * Gives financial indicators a strongly typed style and trigger surface covering two arguments and
 * two value levels. Every accessor forwards to a base-class GetValue, SetValue, GetSource_ or
 * SetSource call keyed by a FinancialIndicator dependency property identifier, so these classes
 * declare no fields and hold no state of their own. In FinancialIndicatorStyle each setting comes
 * as a pair: a typed value property, and a _Source property that takes a MarkupExtension for the
 * same identifier. FinancialIndicatorTriggerExtension exposes the same four identifiers, but only
 * as typed values.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class FinancialIndicatorStyle : IndicatorStyle {
        /// <summary>
        /// Names FinancialIndicator as the element type this style targets, replacing the target
        /// reported by the IndicatorStyle base.
        /// </summary>
        protected override Type GetTargetType() { return typeof(FinancialIndicator); }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument1")]
        [System.ComponentModel.Category("Behavior")]
        public object Argument1 {
            // Typed as object, so the style places no type constraint on the argument.
            // FinancialIndicator is passed as the owner type along with the identifier.
            get { return GetValue<object>(FinancialIndicator.Argument1Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.Argument1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument1")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Argument1_Source {
            // Uses the same Argument1Property as the value property above, so the value and the
            // markup-extension source both address one indicator setting.
            get { return GetSource_(FinancialIndicator.Argument1Property); }
            set { SetSource(FinancialIndicator.Argument1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument2")]
        [System.ComponentModel.Category("Behavior")]
        public object Argument2 {
            // Same pattern as Argument1, keyed by Argument2Property. It is also object-typed, so
            // the two arguments need not share a type.
            get { return GetValue<object>(FinancialIndicator.Argument2Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.Argument2Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument2")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Argument2_Source {
            // Markup-extension source for the setting that Argument2 addresses, keyed by the same
            // identifier.
            get { return GetSource_(FinancialIndicator.Argument2Property); }
            set { SetSource(FinancialIndicator.Argument2Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel1")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel1 {
            // Read through GetValue<ValueLevel>, so callers get a ValueLevel rather than the plain
            // object that the argument properties return.
            get { return GetValue<ValueLevel>(FinancialIndicator.ValueLevel1Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.ValueLevel1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel1")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ValueLevel1_Source {
            // Source counterpart of ValueLevel1. It shares ValueLevel1Property, so both members
            // address one setting.
            get { return GetSource_(FinancialIndicator.ValueLevel1Property); }
            set { SetSource(FinancialIndicator.ValueLevel1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel2")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel2 {
            // Mirrors ValueLevel1 but is keyed by ValueLevel2Property. The two levels are separate
            // settings.
            get { return GetValue<ValueLevel>(FinancialIndicator.ValueLevel2Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.ValueLevel2Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel2")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ValueLevel2_Source {
            get { return GetSource_(FinancialIndicator.ValueLevel2Property); }
            set { SetSource(FinancialIndicator.ValueLevel2Property, value); }
        }
    }
    /// <summary>
    /// Trigger-side counterpart of the style. It uses the same four identifiers and owner type but
    /// has no _Source members, so its own properties accept only typed values.
    /// </summary>
    public class FinancialIndicatorTriggerExtension : IndicatorTriggerExtension {
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument1")]
        [System.ComponentModel.Category("Behavior")]
        public object Argument1 {
            // Same identifier and owner type as the style's Argument1, so a trigger condition and
            // a style setter name the same indicator setting.
            get { return GetValue<object>(FinancialIndicator.Argument1Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.Argument1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "Argument2")]
        [System.ComponentModel.Category("Behavior")]
        public object Argument2 {
            get { return GetValue<object>(FinancialIndicator.Argument2Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.Argument2Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel1")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel1 {
            // Typed as ValueLevel, matching the style property, so the value read here and the one
            // set there have one shape.
            get { return GetValue<ValueLevel>(FinancialIndicator.ValueLevel1Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.ValueLevel1Property, value); }
        }
        [DXTypedStyleDescription(typeof(FinancialIndicator), "ValueLevel2")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel2 {
            get { return GetValue<ValueLevel>(FinancialIndicator.ValueLevel2Property, typeof(FinancialIndicator)); }
            set { SetValue(FinancialIndicator.ValueLevel2Property, value); }
        }
    }
}
