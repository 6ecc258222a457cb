/*
 * Typed style and trigger extension for NavPanePopup, extending the Popup typed-style classes with
 * two properties, ActualParent and Orientation. Each getter calls GetValue with the NavPanePopup
 * dependency property and NavPanePopup as owner type, and each setter hands the value to SetValue
 * on the same property. The style also pairs each property with a _Source variant that accepts a
 * MarkupExtension. The trigger extension exposes only the plain values.
 */
using System;
using System.Security;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Interop;
using System.Windows.Markup;
using DevExpress.Utils.Drawing.Helpers;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPanePopup
	public class NavPanePopupStyle : PopupStyle {
		protected override Type GetTargetType() {
			return typeof(NavPanePopup);
		}
		[DXTypedStyleDescription(typeof(NavPanePopup), "ActualParent")]
		public FrameworkElement ActualParent {
			get { return GetValue<FrameworkElement>(NavPanePopup.ActualParentProperty, typeof(NavPanePopup)); }
			set { SetValue(NavPanePopup.ActualParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavPanePopup), "ActualParent")]
		public MarkupExtension ActualParent_Source { get { return GetSource_(NavPanePopup.ActualParentProperty); } set { SetSource(NavPanePopup.ActualParentProperty, value); } }
		[DXTypedStyleDescription(typeof(NavPanePopup), "Orientation")]
		public Orientation Orientation {
			get { return GetValue<Orientation>(NavPanePopup.OrientationProperty, typeof(NavPanePopup)); }
			set { SetValue(NavPanePopup.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavPanePopup), "Orientation")]
		public MarkupExtension Orientation_Source { get { return GetSource_(NavPanePopup.OrientationProperty); } set { SetSource(NavPanePopup.OrientationProperty, value); } }
	}
	public class NavPanePopupTriggerExtension : PopupTriggerExtension {
		[DXTypedStyleDescription(typeof(NavPanePopup), "ActualParent")]
		public FrameworkElement ActualParent {
			get { return GetValue<FrameworkElement>(NavPanePopup.ActualParentProperty, typeof(NavPanePopup)); }
			set { SetValue(NavPanePopup.ActualParentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavPanePopup), "Orientation")]
		public Orientation Orientation {
			get { return GetValue<Orientation>(NavPanePopup.OrientationProperty, typeof(NavPanePopup)); }
			set { SetValue(NavPanePopup.OrientationProperty, value); }
		}
	}
	#endregion
}
