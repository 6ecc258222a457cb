/*
 * Typed style for WilliamsR. In both classes, PointsCount reads WilliamsR.PointsCountProperty
 * through the inherited GetValue, passing WilliamsR as owner type, and writes it through SetValue.
 * The style also exposes a markup-extension form for that property.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class WilliamsRStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(WilliamsR);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(WilliamsR), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(WilliamsR.PointsCountProperty, typeof(WilliamsR)); }
			set { SetValue(WilliamsR.PointsCountProperty, value); }
		}
		/// <summary>
		/// Routes a markup extension to the same dependency property as PointsCount through
		/// SetSource.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(WilliamsR), "PointsCount")]
		public MarkupExtension PointsCount_Source {
			get { return GetSource_(WilliamsR.PointsCountProperty); }
			set { SetSource(WilliamsR.PointsCountProperty, value); ; }
		}
	}
	/// <summary>
	/// Trigger counterpart that declares only the plain PointsCount property.
	/// </summary>
	public class WilliamsRTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(WilliamsR), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(WilliamsR.PointsCountProperty, typeof(WilliamsR)); }
			set { SetValue(WilliamsR.PointsCountProperty, value); }
		}
	}
}
