/*
 * Wraps ImageColorizer's Color and IsEnabled dependency properties for typed styles and triggers.
 * Getters and setters forward to GetValue and SetValue, passing the dependency property with
 * ImageColorizer as the owner type. The style also offers _Source properties that store a
 * MarkupExtension for the same property through GetSource_ and SetSource.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System.Windows;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// Unlike the action styles, this class carries no designer-hiding attributes and declares no
    /// GetTargetType override.
    /// </summary>
    public class ImageColorizerStyle : TypedStyleBase {
        [DXTypedStyleDescription(typeof(ImageColorizer), "Color")]
        public System.Windows.Media.Color Color {
            get { return GetValue<System.Windows.Media.Color>(ImageColorizer.ColorProperty, typeof(ImageColorizer)); }
            set { SetValue(ImageColorizer.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ImageColorizer), "Color")]
        public System.Windows.Markup.MarkupExtension Color_Source {
            get { return GetSource_(ImageColorizer.ColorProperty); }
            set { SetSource(ImageColorizer.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ImageColorizer), "IsEnabled")]
        public bool IsEnabled {
            get { return GetValue<bool>(ImageColorizer.IsEnabledProperty, typeof(ImageColorizer)); }
            set { SetValue(ImageColorizer.IsEnabledProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ImageColorizer), "IsEnabled")]
        public System.Windows.Markup.MarkupExtension IsEnabled_Source {
            get { return GetSource_(ImageColorizer.IsEnabledProperty); }
            set { SetSource(ImageColorizer.IsEnabledProperty, value); }
        }
    }
    /// <summary>
    /// This is the trigger version, with only the plain Color and IsEnabled values and no _Source
    /// companions.
    /// </summary>
    public class ImageColorizerTriggerExtension : TypedTriggerBaseExtension {
        [DXTypedStyleDescription(typeof(ImageColorizer), "Color")]
        public System.Windows.Media.Color Color {
            get { return GetValue<System.Windows.Media.Color>(ImageColorizer.ColorProperty, typeof(ImageColorizer)); }
            set { SetValue(ImageColorizer.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ImageColorizer), "IsEnabled")]
        public bool IsEnabled {
            get { return GetValue<bool>(ImageColorizer.IsEnabledProperty, typeof(ImageColorizer)); }
            set { SetValue(ImageColorizer.IsEnabledProperty, value); }
        }
    }
}
