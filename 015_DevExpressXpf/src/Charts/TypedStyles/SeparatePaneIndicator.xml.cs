/*
 * Gives separate-pane indicators typed style and trigger members for the Y axis and pane, then
 * layers MovingAverageConvergenceDivergence settings on top by inheritance.
 * SeparatePaneIndicatorStyle and its trigger extension build on the indicator bases.
 * MovingAverageConvergenceDivergenceStyle and its trigger extension build on those, so they expose
 * AxisY and Pane as well as their own period and value-level members. Each accessor forwards to
 * the base GetValue, SetValue, GetSource_ or SetSource, keyed by a dependency property identifier
 * and its owner type. The style classes pair each typed value with a MarkupExtension source for
 * the same identifier, while the trigger classes carry typed values only.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeparatePaneIndicatorStyle : IndicatorStyle {
        /// <summary>
        /// Targets SeparatePaneIndicator. The derived style below overrides this again for its own
        /// type.
        /// </summary>
        protected override Type GetTargetType() { return typeof(SeparatePaneIndicator); }
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "AxisY")]
        [System.ComponentModel.Category("Layout")]
        public object AxisY {
            // Typed as object and grouped under Layout rather than Behavior. The style places no
            // type constraint on what is given as the Y axis.
            get { return GetValue<object>(SeparatePaneIndicator.AxisYProperty, typeof(SeparatePaneIndicator)); }
            set { SetValue(SeparatePaneIndicator.AxisYProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "AxisY")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension AxisY_Source {
            // Markup-extension source for AxisY. It shares AxisYProperty, so both members address
            // one setting.
            get { return GetSource_(SeparatePaneIndicator.AxisYProperty); }
            set { SetSource(SeparatePaneIndicator.AxisYProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "Pane")]
        [System.ComponentModel.Category("Layout")]
        public object Pane {
            // Also object-typed, so the style does not restrict what is given as the pane.
            get { return GetValue<object>(SeparatePaneIndicator.PaneProperty, typeof(SeparatePaneIndicator)); }
            set { SetValue(SeparatePaneIndicator.PaneProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "Pane")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension Pane_Source {
            // Source counterpart of Pane, keyed by the same PaneProperty.
            get { return GetSource_(SeparatePaneIndicator.PaneProperty); }
            set { SetSource(SeparatePaneIndicator.PaneProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side mirror with the same two identifiers and the Layout category, but no _Source
    /// members. The MACD trigger class below inherits from it.
    /// </summary>
    public class SeparatePaneIndicatorTriggerExtension : IndicatorTriggerExtension {
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "AxisY")]
        [System.ComponentModel.Category("Layout")]
        public object AxisY {
            get { return GetValue<object>(SeparatePaneIndicator.AxisYProperty, typeof(SeparatePaneIndicator)); }
            set { SetValue(SeparatePaneIndicator.AxisYProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SeparatePaneIndicator), "Pane")]
        [System.ComponentModel.Category("Layout")]
        public object Pane {
            get { return GetValue<object>(SeparatePaneIndicator.PaneProperty, typeof(SeparatePaneIndicator)); }
            set { SetValue(SeparatePaneIndicator.PaneProperty, value); }
        }
    }
    /// <summary>
    /// Builds on SeparatePaneIndicatorStyle, so besides the four settings below it also exposes the
    /// inherited AxisY and Pane members.
    /// </summary>
    public class MovingAverageConvergenceDivergenceStyle : SeparatePaneIndicatorStyle {
        /// <summary>
        /// Replaces the SeparatePaneIndicator target with MovingAverageConvergenceDivergence, so
        /// the inherited AxisY and Pane members apply to this type.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MovingAverageConvergenceDivergence); }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "LongPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int LongPeriod {
            // Int-typed, so the long period is a whole number. This class does not compare it with
            // ShortPeriod.
            get { return GetValue<int>(MovingAverageConvergenceDivergence.LongPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.LongPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "LongPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension LongPeriod_Source {
            // Markup-extension source for LongPeriod, sharing LongPeriodProperty.
            get { return GetSource_(MovingAverageConvergenceDivergence.LongPeriodProperty); }
            set { SetSource(MovingAverageConvergenceDivergence.LongPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ShortPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int ShortPeriod {
            // Int-typed and held under its own ShortPeriodProperty, separate from LongPeriod.
            get { return GetValue<int>(MovingAverageConvergenceDivergence.ShortPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.ShortPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ShortPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ShortPeriod_Source {
            // Source counterpart of ShortPeriod, keyed by the same identifier.
            get { return GetSource_(MovingAverageConvergenceDivergence.ShortPeriodProperty); }
            set { SetSource(MovingAverageConvergenceDivergence.ShortPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "SignalSmoothingPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int SignalSmoothingPeriod {
            // A third int period, held under SignalSmoothingPeriodProperty.
            get { return GetValue<int>(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "SignalSmoothingPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension SignalSmoothingPeriod_Source {
            // Lets SignalSmoothingPeriod come from a markup extension. It writes to the same
            // identifier.
            get { return GetSource_(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty); }
            set { SetSource(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel {
            // Keyed by MovingAverageConvergenceDivergence.ValueLevelProperty, not by
            // MovingAverage's identifier of the same name.
            get { return GetValue<ValueLevel>(MovingAverageConvergenceDivergence.ValueLevelProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.ValueLevelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ValueLevel_Source {
            // Source counterpart of ValueLevel, sharing its identifier.
            get { return GetSource_(MovingAverageConvergenceDivergence.ValueLevelProperty); }
            set { SetSource(MovingAverageConvergenceDivergence.ValueLevelProperty, value); }
        }
    }
    /// <summary>
    /// Trigger mirror of the MACD style. It inherits AxisY and Pane from
    /// SeparatePaneIndicatorTriggerExtension and adds the three periods and the value level without
    /// _Source members.
    /// </summary>
    public class MovingAverageConvergenceDivergenceTriggerExtension : SeparatePaneIndicatorTriggerExtension {
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "LongPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int LongPeriod {
            // Same int type and identifier as the style's LongPeriod.
            get { return GetValue<int>(MovingAverageConvergenceDivergence.LongPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.LongPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ShortPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int ShortPeriod {
            get { return GetValue<int>(MovingAverageConvergenceDivergence.ShortPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.ShortPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "SignalSmoothingPeriod")]
        [System.ComponentModel.Category("Behavior")]
        public int SignalSmoothingPeriod {
            get { return GetValue<int>(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.SignalSmoothingPeriodProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MovingAverageConvergenceDivergence), "ValueLevel")]
        [System.ComponentModel.Category("Behavior")]
        public ValueLevel ValueLevel {
            // Matches the style's ValueLevel in both type and identifier.
            get { return GetValue<ValueLevel>(MovingAverageConvergenceDivergence.ValueLevelProperty, typeof(MovingAverageConvergenceDivergence)); }
            set { SetValue(MovingAverageConvergenceDivergence.ValueLevelProperty, value); }
        }
    }
}
