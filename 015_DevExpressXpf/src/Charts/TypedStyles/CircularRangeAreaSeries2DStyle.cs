using System;
using System.ComponentModel;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Charts.Model;
using DevExpress.Charts.Native;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Media.Animation;
using System.Windows.Markup;
using DevExpress.XtraPrinting.BarCode.Native;

namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Derives from CircularSeriesBase2DStyle, not from the line style, so line-only members such
	/// as Closed and LineStyle are absent here.
	/// </summary>
	public class CircularRangeAreaSeries2DStyle : CircularSeriesBase2DStyle {
		/// <summary>
		/// Every property key below belongs to CircularRangeAreaSeries2D, so the target type must
		/// stay this series or a type derived from it.
		/// </summary>
		protected override Type GetTargetType() { return typeof(CircularRangeAreaSeries2D); }

		#region Properties
		/// <summary>Specifies an internal border created around the value (Value 1) corresponding to the start boundary of an area. This border is drawn over a series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border1")]
		public SeriesBorder Border1 {
			// Border1 and Border2 are separate properties, one for each value boundary, and
			// setting one leaves the other unchanged.
			get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.Border1Property, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Border1Property, value); }
		}
		/// <summary>Specifies an internal border created around the value (Value 1) corresponding to the start boundary of an area. This border is drawn over a series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border1")]
		public MarkupExtension Border1_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Border1Property); } 
			set { SetSource(CircularRangeAreaSeries2D.Border1Property, value); } 
		}
		/// <summary>Specifies an internal border created around the value corresponding to the end boundary of an area. This border is drawn over a series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border2")]
		public SeriesBorder Border2 {
			get { return this.GetValue<SeriesBorder>(CircularRangeAreaSeries2D.Border2Property, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Border2Property, value); }
		}
		/// <summary>Specifies an internal border created around the value corresponding to the end boundary of an area. This border is drawn over a series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Border2")]
		public MarkupExtension Border2_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Border2Property); } 
			set { SetSource(CircularRangeAreaSeries2D.Border2Property, value); } 
		}
		/// <summary>Specifies the separator character between the Value1 and Value2 values specified for each point in the View.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelValueSeparator")]
		public string LabelValueSeparator {
			// Both separators are strings, and each is read through the same typed lookup as every
			// other property here.
			get { return this.GetValue<string>(CircularRangeAreaSeries2D.LabelValueSeparatorProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.LabelValueSeparatorProperty, value); }
		}
		/// <summary>Specifies the separator character between the Value1 and Value2 values specified for each point in the View.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelValueSeparator")]
		public MarkupExtension LabelValueSeparator_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.LabelValueSeparatorProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.LabelValueSeparatorProperty, value); } 
		}
		/// <summary>Specifies the separator character between the Value1 and Value2 values specified for each point in the View.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LegendValueSeparator")]
		public string LegendValueSeparator {
			// The legend separator is a separate dependency property, so changing the label
			// separator leaves legend text unchanged.
			get { return this.GetValue<string>(CircularRangeAreaSeries2D.LegendValueSeparatorProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.LegendValueSeparatorProperty, value); }
		}
		/// <summary>Specifies the separator character between the Value1 and Value2 values specified for each point in the View.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LegendValueSeparator")]
		public MarkupExtension LegendValueSeparator_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.LegendValueSeparatorProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.LegendValueSeparatorProperty, value); } 
		}
		/// <summary>Specifies the shape of the marker displayed at the start point of the series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Model")]
		public Marker2DModel Marker1Model {
			// The marker properties come in numbered pairs: those ending in 1 refer to Value 1 and
			// those ending in 2 to Value 2, and each member is set on its own.
			get { return this.GetValue<Marker2DModel>(CircularRangeAreaSeries2D.Marker1ModelProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker1ModelProperty, value); }
		}
		/// <summary>Specifies the shape of the marker displayed at the start point of the series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Model")]
		public MarkupExtension Marker1Model_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker1ModelProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker1ModelProperty, value); } 
		}
		/// <summary>Specifies the size of the marker corresponding to the start (Value 1) point in pixels.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Size")]
		public int Marker1Size {
			// Marker sizes are integers, so a bound source has to supply a value that converts to
			// int.
			get { return this.GetValue<int>(CircularRangeAreaSeries2D.Marker1SizeProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker1SizeProperty, value); }
		}
		/// <summary>Specifies the size of the marker corresponding to the start (Value 1) point in pixels.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Size")]
		public MarkupExtension Marker1Size_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker1SizeProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker1SizeProperty, value); } 
		}
		/// <summary>Specifies whether the marker corresponding to the start (Value 1) point of each point of the series is visible.</summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Visible")]
		public bool Marker1Visible {
			get { return this.GetValue<bool>(CircularRangeAreaSeries2D.Marker1VisibleProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker1VisibleProperty, value); }
		}
		/// <summary>Specifies whether the marker corresponding to the start (Value 1) point of each point of the series is visible.</summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker1Visible")]
		public MarkupExtension Marker1Visible_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker1VisibleProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker1VisibleProperty, value); } 
		}
		/// <summary>Specifies the shape of the marker displayed at the end point of the series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Model")]
		public Marker2DModel Marker2Model {
			get { return this.GetValue<Marker2DModel>(CircularRangeAreaSeries2D.Marker2ModelProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker2ModelProperty, value); }
		}
		/// <summary>Specifies the shape of the marker displayed at the end point of the series.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Model")]
		public MarkupExtension Marker2Model_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker2ModelProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker2ModelProperty, value); } 
		}
		/// <summary>Specifies the size of the marker corresponding to the end (Value 2) point in pixels.
		///</summary>        
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Size")]
		public int Marker2Size {
			get { return this.GetValue<int>(CircularRangeAreaSeries2D.Marker2SizeProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker2SizeProperty, value); }
		}
		/// <summary>Specifies the size of the marker corresponding to the end (Value 2) point in pixels.
		///</summary>        
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Size")]
		public MarkupExtension Marker2Size_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker2SizeProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker2SizeProperty, value); } 
		}
		/// <summary>Specifies whether the marker corresponding to the end (Value 2) point of each point is visible.
		///</summary>        
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Visible")]
		public bool Marker2Visible {
			get { return this.GetValue<bool>(CircularRangeAreaSeries2D.Marker2VisibleProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Marker2VisibleProperty, value); }
		}
		/// <summary>Specifies whether the marker corresponding to the end (Value 2) point of each point is visible.
		///</summary>        
		[Category("Behavior"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Marker2Visible")]
		public MarkupExtension Marker2Visible_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Marker2VisibleProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Marker2VisibleProperty, value); } 
		}
		/// <summary>Gets or sets animation settings governing series appearance. Gets or sets the value of the CircularRangeAreaSeries2D.SeriesAnimation dependency property.</summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "SeriesAnimation")]
		public CircularAreaAnimationBase SeriesAnimation {
			// This member takes CircularAreaAnimationBase, so an animation object made for
			// circular line series is not accepted here.
			get { return this.GetValue<CircularAreaAnimationBase>(CircularRangeAreaSeries2D.SeriesAnimationProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.SeriesAnimationProperty, value); }
		}
		/// <summary>Gets or sets animation settings governing series appearance. Gets or sets the value of the CircularRangeAreaSeries2D.SeriesAnimation dependency property.</summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "SeriesAnimation")]
		public MarkupExtension SeriesAnimation_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.SeriesAnimationProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.SeriesAnimationProperty, value); } 
		}
		/// <summary>Gets or sets value indicating in percentage terms the amount of transparency applied to a view.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Transparency")]
		public double Transparency {
			// Transparency is a double passed to the series unchanged; this style applies no range
			// check.
			get { return this.GetValue<double>(CircularRangeAreaSeries2D.TransparencyProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.TransparencyProperty, value); }
		}
		/// <summary>Gets or sets value indicating in percentage terms the amount of transparency applied to a view.</summary>
		[Category("Presentation"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Transparency")]
		public MarkupExtension Transparency_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.TransparencyProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.TransparencyProperty, value); } 
		}
		/// <summary>Specifies the name of the field that provides value 2 of a series' points. Gets or sets the value of the CircularRangeAreaSeries2D.Value2DataMember dependency property.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Value2DataMember")]
		public string Value2DataMember {
			// Value2DataMember names a data field by string, and no check here confirms that such
			// a field exists in the data source.
			get { return this.GetValue<string>(CircularRangeAreaSeries2D.Value2DataMemberProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.Value2DataMemberProperty, value); }
		}
		/// <summary>Specifies the name of the field that provides value 2 of a series' points. Gets or sets the value of the CircularRangeAreaSeries2D.Value2DataMember dependency property.
		///</summary>        
		[Category("Data"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "Value2DataMember")]
		public MarkupExtension Value2DataMember_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.Value2DataMemberProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.Value2DataMemberProperty, value); } 
		}
		/// <summary>Gets or sets the label position through a member of the RangeAreaLabelKind enumeration. Gets or sets the value of the CircularRangeAreaSeries2D.LabelKind dependency property.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelKind")]
		public RangeAreaLabelKind LabelKind {
			// LabelKind accepts only RangeAreaLabelKind members, which set where labels sit
			// relative to the two values.
			get { return this.GetValue<RangeAreaLabelKind>(CircularRangeAreaSeries2D.LabelKindProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.LabelKindProperty, value); }
		}
		/// <summary>Gets or sets the label position through a member of the RangeAreaLabelKind enumeration. Gets or sets the value of the CircularRangeAreaSeries2D.LabelKind dependency property.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "LabelKind")]
		public MarkupExtension LabelKind_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.LabelKindProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.LabelKindProperty, value); } 
		}
		/// <summary>Determines the final angle of the curve arc on the plot.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MaxValueAngle")]
		public double MaxValueAngle {
			// MinValueAngle and MaxValueAngle are set on their own, and this style enforces no
			// order between the two.
			get { return this.GetValue<double>(CircularRangeAreaSeries2D.MaxValueAngleProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.MaxValueAngleProperty, value); }
		}
		/// <summary>Determines the final angle of the curve arc on the plot.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MaxValueAngle")]
		public MarkupExtension MaxValueAngle_Source { 
			// A markup extension assigned here targets the same property as MaxValueAngle, so
			// setting both in one style makes them compete for that value.
			get { return GetSource_(CircularRangeAreaSeries2D.MaxValueAngleProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.MaxValueAngleProperty, value); } 
		}
		/// <summary>Determines the start angle of the curve's arc on the plot.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MinValueAngle")]
		public double MinValueAngle {
			get { return this.GetValue<double>(CircularRangeAreaSeries2D.MinValueAngleProperty, typeof(CircularRangeAreaSeries2D)); }
			set { SetValue(CircularRangeAreaSeries2D.MinValueAngleProperty, value); }
		}
		/// <summary>Determines the start angle of the curve's arc on the plot.</summary>
		[Category("Layout"), DXTypedStyleDescription(typeof(CircularRangeAreaSeries2D), "MinValueAngle")]
		public MarkupExtension MinValueAngle_Source { 
			get { return GetSource_(CircularRangeAreaSeries2D.MinValueAngleProperty); } 
			set { SetSource(CircularRangeAreaSeries2D.MinValueAngleProperty, value); } 
		}
		#endregion

	}

}
