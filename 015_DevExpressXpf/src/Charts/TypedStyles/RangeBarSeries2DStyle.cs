/*
 * Typed style for RangeBarSeries2D, and the base of the overlapped and side-by-side range bar
 * styles, which only retarget GetTargetType. Each property maps onto one RangeBarSeries2D
 * dependency property, covering text separators, min and max markers, the bar model, the second
 * value and the label kind. Every value property reads through GetValue, with RangeBarSeries2D as
 * owner type, and writes through SetValue. Each also has a _Source twin that stores a
 * MarkupExtension under the same key.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	
	public class RangeBarSeries2DStyle : BarSeries2DBaseStyle {
		/// <summary>
		/// RangeBarOverlappedSeries2DStyle and RangeBarSideBySideSeries2DStyle override this again,
		/// so they report their own types while keeping these properties.
		/// </summary>
		protected override Type GetTargetType() { return typeof(RangeBarSeries2D); }
		/// <summary>
		/// Category attributes only group members in a property grid; Data, Presentation, Behavior
		/// and Layout here do not change how the getters and setters store values.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelValueSeparator")]
		public string LabelValueSeparator {
			get { return GetValue<string>(RangeBarSeries2D.LabelValueSeparatorProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LabelValueSeparatorProperty, value); }
		}
		/// <summary>
		/// Each _Source property pairs with the typed property above it and targets the same
		/// dependency property through GetSource_ and SetSource.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelValueSeparator")]
		public MarkupExtension LabelValueSeparator_Source { get { return GetSource_(RangeBarSeries2D.LabelValueSeparatorProperty); } set { SetSource(RangeBarSeries2D.LabelValueSeparatorProperty, value); } }
		/// <summary>
		/// This is the separator for legend text, distinct from LabelValueSeparator; the two use
		/// separate dependency property keys.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LegendValueSeparator")]
		public string LegendValueSeparator {
			get { return GetValue<string>(RangeBarSeries2D.LegendValueSeparatorProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LegendValueSeparatorProperty, value); }
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LegendValueSeparator")]
		public MarkupExtension LegendValueSeparator_Source { get { return GetSource_(RangeBarSeries2D.LegendValueSeparatorProperty); } set { SetSource(RangeBarSeries2D.LegendValueSeparatorProperty, value); } }
		/// <summary>
		/// The max marker settings come as a model, an int size and a bool visibility, each under a
		/// separate key; the min marker members below repeat the pattern with Min keys.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerModel")]
		public Marker2DModel MaxMarkerModel {
			get { return GetValue<Marker2DModel>(RangeBarSeries2D.MaxMarkerModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerModelProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerModel")]
		public MarkupExtension MaxMarkerModel_Source { get { return GetSource_(RangeBarSeries2D.MaxMarkerModelProperty); } set { SetSource(RangeBarSeries2D.MaxMarkerModelProperty, value); } }
		/// <summary>
		/// No range check happens in this wrapper; the int goes straight to SetValue.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerSize")]
		public int MaxMarkerSize {
			get { return GetValue<int>(RangeBarSeries2D.MaxMarkerSizeProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerSizeProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerSize")]
		public MarkupExtension MaxMarkerSize_Source { get { return GetSource_(RangeBarSeries2D.MaxMarkerSizeProperty); } set { SetSource(RangeBarSeries2D.MaxMarkerSizeProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerVisible")]
		public bool MaxMarkerVisible {
			get { return GetValue<bool>(RangeBarSeries2D.MaxMarkerVisibleProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MaxMarkerVisibleProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MaxMarkerVisible")]
		public MarkupExtension MaxMarkerVisible_Source { get { return GetSource_(RangeBarSeries2D.MaxMarkerVisibleProperty); } set { SetSource(RangeBarSeries2D.MaxMarkerVisibleProperty, value); } }
		/// <summary>
		/// The min marker members mirror the max ones but address MinMarkerModelProperty,
		/// MinMarkerSizeProperty and MinMarkerVisibleProperty.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerModel")]
		public Marker2DModel MinMarkerModel {
			get { return GetValue<Marker2DModel>(RangeBarSeries2D.MinMarkerModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerModelProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerModel")]
		public MarkupExtension MinMarkerModel_Source { get { return GetSource_(RangeBarSeries2D.MinMarkerModelProperty); } set { SetSource(RangeBarSeries2D.MinMarkerModelProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerSize")]
		public int MinMarkerSize {
			get { return GetValue<int>(RangeBarSeries2D.MinMarkerSizeProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerSizeProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerSize")]
		public MarkupExtension MinMarkerSize_Source { get { return GetSource_(RangeBarSeries2D.MinMarkerSizeProperty); } set { SetSource(RangeBarSeries2D.MinMarkerSizeProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerVisible")]
		public bool MinMarkerVisible {
			get { return GetValue<bool>(RangeBarSeries2D.MinMarkerVisibleProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.MinMarkerVisibleProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "MinMarkerVisible")]
		public MarkupExtension MinMarkerVisible_Source { get { return GetSource_(RangeBarSeries2D.MinMarkerVisibleProperty); } set { SetSource(RangeBarSeries2D.MinMarkerVisibleProperty, value); } }
		/// <summary>
		/// Typed as RangeBar2DModel, unlike the Bar2DModel in BarSeries2DStyle, although both
		/// wrappers are named Model.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Model")]
		public RangeBar2DModel Model {
			get { return GetValue<RangeBar2DModel>(RangeBarSeries2D.ModelProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.ModelProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Model")]
		public MarkupExtension Model_Source { get { return GetSource_(RangeBarSeries2D.ModelProperty); } set { SetSource(RangeBarSeries2D.ModelProperty, value); } }
		/// <summary>
		/// The second value appears in three forms, a data member name, a DateTime and a double,
		/// each under its own key, so the style can set any of them independently.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2DataMember")]
		public string Value2DataMember {
			get { return GetValue<string>(RangeBarSeries2D.Value2DataMemberProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.Value2DataMemberProperty, value); }
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2DataMember")]
		public MarkupExtension Value2DataMember_Source { get { return GetSource_(RangeBarSeries2D.Value2DataMemberProperty); } set { SetSource(RangeBarSeries2D.Value2DataMemberProperty, value); } }
		/// <summary>
		/// A DateTime stored under DateTimeValue2Property, separate from the numeric Value2.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "DateTimeValue2")]
		public DateTime DateTimeValue2 {
			get { return GetValue<DateTime>(RangeBarSeries2D.DateTimeValue2Property, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.DateTimeValue2Property, value); }
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "DateTimeValue2")]
		public MarkupExtension DateTimeValue2_Source { get { return GetSource_(RangeBarSeries2D.DateTimeValue2Property); } set { SetSource(RangeBarSeries2D.DateTimeValue2Property, value); } }
		/// <summary>
		/// Takes a RangeBarLabelKind enum value; it is the only member of this class in the Layout
		/// category.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelKind")]
		public RangeBarLabelKind LabelKind {
			get { return GetValue<RangeBarLabelKind>(RangeBarSeries2D.LabelKindProperty, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.LabelKindProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "LabelKind")]
		public MarkupExtension LabelKind_Source { get { return GetSource_(RangeBarSeries2D.LabelKindProperty); } set { SetSource(RangeBarSeries2D.LabelKindProperty, value); } }
		/// <summary>
		/// The numeric second value, typed double, paired with Value2_Source below like every other
		/// property here.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2")]
		public double Value2 {
			get { return GetValue<double>(RangeBarSeries2D.Value2Property, typeof(RangeBarSeries2D)); }
			set { SetValue(RangeBarSeries2D.Value2Property, value); }
		}
		/// <summary>
		/// This is the last _Source twin. Every typed RangeBarSeries2D property in this class has a
		/// matching twin with the same Category and DXTypedStyleDescription attributes.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeBarSeries2D), "Value2")]
		public MarkupExtension Value2_Source { get { return GetSource_(RangeBarSeries2D.Value2Property); } set { SetSource(RangeBarSeries2D.Value2Property, value); } }
	}
}
