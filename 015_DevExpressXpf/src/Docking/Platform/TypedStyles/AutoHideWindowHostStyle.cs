/*
 * Typed style for AutoHideWindowHost, built on HwndHostStyle, whose GetTargetType reports
 * AutoHideWindowHost. It exposes two properties, Background and Content, and each one comes as a
 * typed value accessor plus a _Source accessor. Both accessors of a pair use the same
 * AutoHideWindowHost dependency property. The typed one goes through GetValue and SetValue, and
 * the _Source one goes through GetSource_ and SetSource with a markup extension.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Interop.TypedStyles;
using DevExpress.Xpf.Docking.Platform;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AutoHideWindowHostStyle : System.Windows.Interop.TypedStyles.HwndHostStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.Platform.AutoHideWindowHost); }
		#region Background
        /// <summary>
        /// Background is typed as Brush, so only a brush or null fits here. A binding or other
        /// markup goes through Background_Source instead.
        /// </summary>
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
        #region Background_Source
        [
        DXTypedStyleDescription(typeof(AutoHideWindowHost), "Background"),
        ]
        public System.Windows.Markup.MarkupExtension Background_Source { get { return GetSource_(AutoHideWindowHost.BackgroundProperty); } set { SetSource(AutoHideWindowHost.BackgroundProperty, value); } }
        #endregion
		#endregion
		#region Content
        /// <summary>
        /// Content is typed object, so the compiler lets any value through this setter.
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
        #region Content_Source
        [
        DXTypedStyleDescription(typeof(AutoHideWindowHost), "Content"),
        ]
        public System.Windows.Markup.MarkupExtension Content_Source { get { return GetSource_(AutoHideWindowHost.ContentProperty); } set { SetSource(AutoHideWindowHost.ContentProperty, value); } }
        #endregion
		#endregion
	}
}
