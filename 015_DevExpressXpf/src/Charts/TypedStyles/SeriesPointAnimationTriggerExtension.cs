/*
 * Trigger extension for SeriesPointAnimation. It exposes the initial argument, value and rotation,
 * the target point and the action collection through the inherited GetValue and SetValue, each
 * keyed by a SeriesPointAnimation dependency property. It derives from
 * ChartAnimationTriggerExtension rather than the chart element base and declares no _Source
 * members. Its attributes use the short DXTypedStyleDescription name through the using directive.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointAnimationTriggerExtension : ChartAnimationTriggerExtension {
        /// <summary>
        /// Double? is nullable, so the getter can yield null as well as a number, and null can be
        /// assigned.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalArgument")]
        public Double? InitialNumericalArgument {
            get { return GetValue<Double?>(SeriesPointAnimation.InitialNumericalArgumentProperty, typeof(SeriesPointAnimation)); }
            set { SetValue(SeriesPointAnimation.InitialNumericalArgumentProperty, value); }
        }
        /// <summary>
        /// The initial value uses the same nullable Double? type as the initial argument, read and
        /// written under its own key.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialNumericalValue")]
        public Double? InitialNumericalValue {
            get { return GetValue<Double?>(SeriesPointAnimation.InitialNumericalValueProperty, typeof(SeriesPointAnimation)); }
            set { SetValue(SeriesPointAnimation.InitialNumericalValueProperty, value); }
        }
        /// <summary>
        /// AnimationRotation is the same type that SeriesPointRotationAction.Rotation uses in the
        /// rotation action classes.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointAnimation), "InitialRotation")]
        public AnimationRotation InitialRotation {
            get { return GetValue<AnimationRotation>(SeriesPointAnimation.InitialRotationProperty, typeof(SeriesPointAnimation)); }
            set { SetValue(SeriesPointAnimation.InitialRotationProperty, value); }
        }
        /// <summary>
        /// Holds a SeriesPoint reference, which is a reference type, so the getter can return null.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointAnimation), "TargetSeriesPoint")]
        public SeriesPoint TargetSeriesPoint {
            get { return GetValue<SeriesPoint>(SeriesPointAnimation.TargetSeriesPointProperty, typeof(SeriesPointAnimation)); }
            set { SetValue(SeriesPointAnimation.TargetSeriesPointProperty, value); }
        }
        /// <summary>
        /// The setter assigns a whole SeriesPointAnimationActionCollection rather than adding
        /// single actions to it.
        /// </summary>
        [System.ComponentModel.Category("Elements"), DXTypedStyleDescription(typeof(SeriesPointAnimation), "Actions")]
        public SeriesPointAnimationActionCollection Actions {
            get { return GetValue<SeriesPointAnimationActionCollection>(SeriesPointAnimation.ActionsProperty, typeof(SeriesPointAnimation)); }
            set { SetValue(SeriesPointAnimation.ActionsProperty, value); }
        }
    }
}
