/*
 * Trigger extension for RangeBarSeries2D, and the base of the overlapped and side-by-side range
 * bar trigger extensions. It carries the same typed properties as RangeBarSeries2DStyle, each
 * reading through GetValue with RangeBarSeries2D as owner type and writing through SetValue. It
 * has no _Source twins, so through this class trigger values cannot be given as markup extensions.
 * Each property touches one dependency property, and none reads another.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class RangeBarSeries2DTriggerExtension : BarSeries2DBaseTriggerExtension {
		/// <summary>
		/// These attributes match those on the style's LabelValueSeparator, so both classes
		/// describe the property in the same way.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelValueSeparator")]
		public string LabelValueSeparator {
			get { return GetValue<string>(RangeBarSeries2D.LabelValueSeparatorProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LabelValueSeparatorProperty, value); }
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LegendValueSeparator")]
		public string LegendValueSeparator {
			get { return GetValue<string>(RangeBarSeries2D.LegendValueSeparatorProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LegendValueSeparatorProperty, value); }
		}
		/// <summary>
		/// The max marker members are a Marker2DModel, an int size with no range check here, and a
		/// bool visibility, each under its own key.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerModel")]
		public Marker2DModel MaxMarkerModel {
			get { return GetValue<Marker2DModel>(RangeBarSeries2D.MaxMarkerModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerModelProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerSize")]
		public int MaxMarkerSize {
			get { return GetValue<int>(RangeBarSeries2D.MaxMarkerSizeProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerSizeProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerVisible")]
		public bool MaxMarkerVisible {
			get { return GetValue<bool>(RangeBarSeries2D.MaxMarkerVisibleProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerVisibleProperty, value); }
		}
		/// <summary>
		/// The min marker members mirror the max ones, using MinMarker keys.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerModel")]
		public Marker2DModel MinMarkerModel {
			get { return GetValue<Marker2DModel>(RangeBarSeries2D.MinMarkerModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerModelProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerSize")]
		public int MinMarkerSize {
			get { return GetValue<int>(RangeBarSeries2D.MinMarkerSizeProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerSizeProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerVisible")]
		public bool MinMarkerVisible {
			get { return GetValue<bool>(RangeBarSeries2D.MinMarkerVisibleProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerVisibleProperty, value); }
		}
		/// <summary>
		/// Uses RangeBar2DModel, matching the Model type in RangeBarSeries2DStyle for the same
		/// ModelProperty key.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Model")]
		public RangeBar2DModel Model {
			get { return GetValue<RangeBar2DModel>(RangeBarSeries2D.ModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.ModelProperty, value); }
		}
		/// <summary>
		/// The data member name, DateTimeValue2 and Value2 are three separate keys for the second
		/// value, and a trigger may set any of them.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2DataMember")]
		public string Value2DataMember {
			get { return GetValue<string>(RangeBarSeries2D.Value2DataMemberProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.Value2DataMemberProperty, value); }
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "DateTimeValue2")]
		public DateTime DateTimeValue2 {
			get { return GetValue<DateTime>(RangeBarSeries2D.DateTimeValue2Property, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.DateTimeValue2Property, value); }
		}
		/// <summary>
		/// The enum label kind, placed in the Layout category as in the style.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelKind")]
		public RangeBarLabelKind LabelKind {
			get { return GetValue<RangeBarLabelKind>(RangeBarSeries2D.LabelKindProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LabelKindProperty, value); }
		}
		/// <summary>
		/// Value2 as a double is the last typed member; the class ends with no override of
		/// BarSeries2DBaseTriggerExtension.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2")]
		public double Value2 {
			get { return GetValue<double>(RangeBarSeries2D.Value2Property, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.Value2Property, value); }
		}
	}
}
