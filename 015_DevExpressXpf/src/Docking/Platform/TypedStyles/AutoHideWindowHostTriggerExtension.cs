/*
 * Trigger-side mirror of the Background and Content members of AutoHideWindowHostStyle, derived
 * from HwndHostTriggerExtension. Each accessor forwards to GetValue or SetValue, keyed by the
 * AutoHideWindowHost dependency property and owner type. Unlike the style, it has no _Source
 * variants, so only literal values can be given here.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
using System.Windows.Media;
using System.Windows.Interop.TypedStyles;
using DevExpress.Xpf.Docking.Platform;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AutoHideWindowHostTriggerExtension : System.Windows.Interop.TypedStyles.HwndHostTriggerExtension {
		#region Background
        [
        DXTypedStyleDescription(typeof(AutoHideWindowHost), "Background"),
        ]
        public System.Windows.Media.Brush Background {
            get {
                return GetValue<System.Windows.Media.Brush>(AutoHideWindowHost.BackgroundProperty, typeof(AutoHideWindowHost));
            }
            set {
                SetValue(AutoHideWindowHost.BackgroundProperty, value);
            }
        }
		#endregion
		#region Content
        /// <summary>
        /// Uses the same ContentProperty key as the style class, so both address one
        /// AutoHideWindowHost property.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(AutoHideWindowHost), "Content"),
        ]
        public object Content {
            get {
                return GetValue<object>(AutoHideWindowHost.ContentProperty, typeof(AutoHideWindowHost));
            }
            set {
                SetValue(AutoHideWindowHost.ContentProperty, value);
            }
        }
		#endregion
	}
}
