/*
 * Extends the empty animation action style with the Rotation property of
 * SeriesPointRotationAction. The property is offered as a typed AnimationRotation and as a
 * MarkupExtension source, both keyed by SeriesPointRotationAction.RotationProperty.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointRotationActionStyle : SeriesPointAnimationActionStyle {
        /// <summary>
        /// Replaces the inherited target of SeriesPointAnimationAction, so this style targets the
        /// rotation action subtype instead.
        /// </summary>
        protected override Type GetTargetType() { return typeof(SeriesPointRotationAction); }
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointRotationAction), "Rotation")]
        public AnimationRotation Rotation {
            get { return GetValue<AnimationRotation>(SeriesPointRotationAction.RotationProperty, typeof(SeriesPointRotationAction)); }
            set { SetValue(SeriesPointRotationAction.RotationProperty, value); }
        }
        /// <summary>
        /// The source form lets XAML supply the rotation through a markup extension instead of a
        /// literal AnimationRotation.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointRotationAction), "Rotation")]
        public System.Windows.Markup.MarkupExtension Rotation_Source {
            get { return GetSource_(SeriesPointRotationAction.RotationProperty); }
            set { SetSource(SeriesPointRotationAction.RotationProperty, value); }
        }
    }
}
