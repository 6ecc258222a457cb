/*
 * Typed style for CommodityChannelIndex. In both the style and the trigger extension, PointsCount
 * reads CommodityChannelIndex.PointsCountProperty through the inherited GetValue, which also
 * receives the indicator type, and writes it through SetValue. The style also offers
 * PointsCount_Source, a markup-extension route to the same property.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class CommodityChannelIndexStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(CommodityChannelIndex);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CommodityChannelIndex), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(CommodityChannelIndex.PointsCountProperty, typeof(CommodityChannelIndex)); }
			set { SetValue(CommodityChannelIndex.PointsCountProperty, value); }
		}
		/// <summary>
		/// Lets XAML bind or reference the point count through a markup extension instead of an
		/// integer; both forms address one dependency property.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CommodityChannelIndex), "PointsCount")]
		public MarkupExtension PointsCount_Source {
			get { return GetSource_(CommodityChannelIndex.PointsCountProperty); }
			set { SetSource(CommodityChannelIndex.PointsCountProperty, value); ; }
		}
	}
	/// <summary>
	/// The trigger form keeps the plain PointsCount property only, with no _Source twin.
	/// </summary>
	public class CommodityChannelIndexTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CommodityChannelIndex), "PointsCount")]
		public int PointsCount {
			get { return GetValue<int>(CommodityChannelIndex.PointsCountProperty, typeof(CommodityChannelIndex)); }
			set { SetValue(CommodityChannelIndex.PointsCountProperty, value); }
		}
	}
}
