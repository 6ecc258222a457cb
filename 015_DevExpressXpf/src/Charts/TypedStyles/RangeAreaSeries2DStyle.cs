/*
 * Lets a style set the presentation, data, layout and animation settings of RangeAreaSeries2D
 * through typed members. Each setting comes as a pair. One member is a plain property that reads
 * and writes through the inherited GetValue and SetValue helpers, passing the series' dependency
 * property and RangeAreaSeries2D as owner type. The other is a _Source property that hands a
 * MarkupExtension to GetSource_ and SetSource under the same key. The class declares no fields, so
 * every value lives behind those base-class helpers. GetTargetType reports RangeAreaSeries2D,
 * which ties the style to that series type.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Markup;
using System.Windows.Media.Animation;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	/// <summary>
	/// Derives from XYSeries2DStyle, so settings declared there are reached through the base class.
	/// Every key this class adds is a static property field on RangeAreaSeries2D.
	/// </summary>
	public class RangeAreaSeries2DStyle : XYSeries2DStyle
	{
		/// <summary>
		/// Border1 and Border2 are separate keys, so setting one through this class never touches
		/// the other's key.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Border1")]
		[Category("Presentation")]
		public SeriesBorder Border1
		{
			get
			{
				return this.GetValue<SeriesBorder>(RangeAreaSeries2D.Border1Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Border1Property, value);
			}
		}
		/// <summary>
		/// Border1_Source shares Border1Property with Border1. This lets a markup extension, such
		/// as a binding or resource reference, supply the same setting in place of a literal
		/// SeriesBorder.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Border1")]
		public MarkupExtension Border1_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Border1Property);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Border1Property, value);
			}
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Border2")]
		public SeriesBorder Border2
		{
			get
			{
				return this.GetValue<SeriesBorder>(RangeAreaSeries2D.Border2Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Border2Property, value);
			}
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Border2")]
		public MarkupExtension Border2_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Border2Property);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Border2Property, value);
			}
		}
		/// <summary>
		/// The label and legend separators are plain strings handed to SetValue exactly as given.
		/// No null or empty check happens in this class, so such values reach the helper unchanged.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelValueSeparator")]
		public string LabelValueSeparator
		{
			get
			{
				return this.GetValue<string>(RangeAreaSeries2D.LabelValueSeparatorProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.LabelValueSeparatorProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelValueSeparator")]
		[Category("Data")]
		public MarkupExtension LabelValueSeparator_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.LabelValueSeparatorProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.LabelValueSeparatorProperty, value);
			}
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LegendValueSeparator")]
		public string LegendValueSeparator
		{
			get
			{
				return this.GetValue<string>(RangeAreaSeries2D.LegendValueSeparatorProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.LegendValueSeparatorProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LegendValueSeparator")]
		[Category("Data")]
		public MarkupExtension LegendValueSeparator_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.LegendValueSeparatorProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.LegendValueSeparatorProperty, value);
			}
		}
		/// <summary>
		/// Marker settings come in two numbered sets, 1 and 2, each with its own model, size and
		/// visibility key. Writing Marker1Model through this class leaves every Marker2 key as it
		/// was, and the reverse.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Model")]
		[Category("Presentation")]
		public Marker2DModel Marker1Model
		{
			get
			{
				return this.GetValue<Marker2DModel>(RangeAreaSeries2D.Marker1ModelProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker1ModelProperty, value);
			}
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Model")]
		public MarkupExtension Marker1Model_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker1ModelProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker1ModelProperty, value);
			}
		}
		/// <summary>
		/// Marker1Size is typed int, so a fractional size cannot be written through this member.
		/// The setter passes any int, including zero or a negative number, straight to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Size")]
		[Category("Presentation")]
		public int Marker1Size
		{
			get
			{
				return this.GetValue<int>(RangeAreaSeries2D.Marker1SizeProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker1SizeProperty, value);
			}
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Size")]
		public MarkupExtension Marker1Size_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker1SizeProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker1SizeProperty, value);
			}
		}
		/// <summary>
		/// Visibility sits in the Behavior category while model and size sit in Presentation. The
		/// Category attribute only groups members in a property editor and does not change how
		/// values are stored.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Visible")]
		public bool Marker1Visible
		{
			get
			{
				return this.GetValue<bool>(RangeAreaSeries2D.Marker1VisibleProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker1VisibleProperty, value);
			}
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Visible")]
		public MarkupExtension Marker1Visible_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker1VisibleProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker1VisibleProperty, value);
			}
		}
		/// <summary>
		/// The second marker set mirrors the first member for member, but under its own Marker2
		/// keys.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Model")]
		public Marker2DModel Marker2Model
		{
			get
			{
				return this.GetValue<Marker2DModel>(RangeAreaSeries2D.Marker2ModelProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker2ModelProperty, value);
			}
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Model")]
		public MarkupExtension Marker2Model_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker2ModelProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker2ModelProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Size")]
		[Category("Presentation")]
		public int Marker2Size
		{
			get
			{
				return this.GetValue<int>(RangeAreaSeries2D.Marker2SizeProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker2SizeProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Size")]
		[Category("Presentation")]
		public MarkupExtension Marker2Size_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker2SizeProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker2SizeProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Visible")]
		[Category("Behavior")]
		public bool Marker2Visible
		{
			get
			{
				return this.GetValue<bool>(RangeAreaSeries2D.Marker2VisibleProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Marker2VisibleProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Visible")]
		[Category("Behavior")]
		public MarkupExtension Marker2Visible_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Marker2VisibleProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Marker2VisibleProperty, value);
			}
		}
		/// <summary>
		/// PointAnimation is typed Marker2DAnimationBase here, unlike the Bar2DAnimationBase used
		/// by the bar series style. Only marker animation objects can therefore be assigned through
		/// this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "PointAnimation")]
		[Category("Animation")]
		public Marker2DAnimationBase PointAnimation
		{
			get
			{
				return this.GetValue<Marker2DAnimationBase>(RangeAreaSeries2D.PointAnimationProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.PointAnimationProperty, value);
			}
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "PointAnimation")]
		public MarkupExtension PointAnimation_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.PointAnimationProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.PointAnimationProperty, value);
			}
		}
		/// <summary>
		/// SeriesAnimation takes an Area2DAnimationBase and uses its own key, kept apart from the
		/// PointAnimation key above.
		/// </summary>
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "SeriesAnimation")]
		public Area2DAnimationBase SeriesAnimation
		{
			get
			{
				return this.GetValue<Area2DAnimationBase>(RangeAreaSeries2D.SeriesAnimationProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.SeriesAnimationProperty, value);
			}
		}
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "SeriesAnimation")]
		public MarkupExtension SeriesAnimation_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.SeriesAnimationProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.SeriesAnimationProperty, value);
			}
		}
		/// <summary>
		/// Transparency is a double passed through unchanged, and this class does not clamp it to
		/// any range before SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Transparency")]
		[Category("Presentation")]
		public double Transparency
		{
			get
			{
				return this.GetValue<double>(RangeAreaSeries2D.TransparencyProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.TransparencyProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Transparency")]
		[Category("Presentation")]
		public MarkupExtension Transparency_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.TransparencyProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.TransparencyProperty, value);
			}
		}
		/// <summary>
		/// Value2DataMember, DateTimeValue2 and Value2 are three distinct keys. A style that sets
		/// one of them does not implicitly set either of the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Value2DataMember")]
		[Category("Data")]
		public string Value2DataMember
		{
			get
			{
				return this.GetValue<string>(RangeAreaSeries2D.Value2DataMemberProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Value2DataMemberProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Value2DataMember")]
		[Category("Data")]
		public MarkupExtension Value2DataMember_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Value2DataMemberProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Value2DataMemberProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "DateTimeValue2")]
		[Category("Data")]
		public DateTime DateTimeValue2
		{
			get
			{
				return this.GetValue<DateTime>(RangeAreaSeries2D.DateTimeValue2Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.DateTimeValue2Property, value);
			}
		}
		/// <summary>
		/// Supplying DateTimeValue2 through a markup extension lets a binding or resource provide
		/// the date instead of a literal written in markup.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "DateTimeValue2")]
		public MarkupExtension DateTimeValue2_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.DateTimeValue2Property);
			}
			set
			{
				SetSource(RangeAreaSeries2D.DateTimeValue2Property, value);
			}
		}
		/// <summary>
		/// LabelKind takes a RangeAreaLabelKind value. An integer cast to that enum that matches no
		/// defined member would also reach SetValue, since this setter does no validation.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelKind")]
		public RangeAreaLabelKind LabelKind
		{
			get
			{
				return this.GetValue<RangeAreaLabelKind>(RangeAreaSeries2D.LabelKindProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.LabelKindProperty, value);
			}
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelKind")]
		public MarkupExtension LabelKind_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.LabelKindProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.LabelKindProperty, value);
			}
		}
		/// <summary>
		/// MaxValueAngle and MinValueAngle are independent doubles, and each is written without
		/// reference to the other. This class therefore keeps no ordering between them.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MaxValueAngle")]
		public double MaxValueAngle
		{
			get
			{
				return this.GetValue<double>(RangeAreaSeries2D.MaxValueAngleProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.MaxValueAngleProperty, value);
			}
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MaxValueAngle")]
		public MarkupExtension MaxValueAngle_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.MaxValueAngleProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.MaxValueAngleProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MinValueAngle")]
		[Category("Layout")]
		public double MinValueAngle
		{
			get
			{
				return this.GetValue<double>(RangeAreaSeries2D.MinValueAngleProperty, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.MinValueAngleProperty, value);
			}
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MinValueAngle")]
		public MarkupExtension MinValueAngle_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.MinValueAngleProperty);
			}
			set
			{
				SetSource(RangeAreaSeries2D.MinValueAngleProperty, value);
			}
		}
		/// <summary>
		/// Value2 writes a double under its own key, separate from DateTimeValue2.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Value2")]
		public double Value2
		{
			get
			{
				return this.GetValue<double>(RangeAreaSeries2D.Value2Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.Value2Property, value);
			}
		}
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Value2")]
		public MarkupExtension Value2_Source
		{
			get
			{
				return base.GetSource_(RangeAreaSeries2D.Value2Property);
			}
			set
			{
				SetSource(RangeAreaSeries2D.Value2Property, value);
			}
		}
		/// <summary>
		/// Names RangeAreaSeries2D as the style's target. Every key used above is declared on that
		/// type, so a member added here must use a key from the same type.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(RangeAreaSeries2D);
		}
	}
}
