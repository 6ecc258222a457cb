/*
 * Trigger counterpart of SeriesPointRotationActionStyle: it exposes Rotation as a typed
 * AnimationRotation through GetValue and SetValue, keyed by RotationProperty, and declares no
 * MarkupExtension source form.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointRotationActionTriggerExtension : SeriesPointAnimationActionTriggerExtension {
        [System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(SeriesPointRotationAction), "Rotation")]
        public AnimationRotation Rotation {
            get { return GetValue<AnimationRotation>(SeriesPointRotationAction.RotationProperty, typeof(SeriesPointRotationAction)); }
            set { SetValue(SeriesPointRotationAction.RotationProperty, value); }
        }
    }

}
