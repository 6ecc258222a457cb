/*
 * Connects a typed style and trigger to the scroll bar presentation control, building on the
 * control style base.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;
	using System.Windows.Controls.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	public class ScrollBarPresentationStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(ScrollBarPresentation); }

	}

	public class ScrollBarPresentationTriggerExtension : ControlTriggerExtension {
	}
}
