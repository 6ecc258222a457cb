/*
 * Lets a trigger extension set the range-area settings of RangeAreaSeries2D through typed members,
 * one per dependency property. Each getter calls the inherited GetValue with the series' key and
 * RangeAreaSeries2D as owner type, and each setter hands the new value to SetValue under the same
 * key. The class declares no fields. Compared with the matching style class, it has no _Source
 * members and no GetTargetType override. It also adds ActualBorder1 and ActualBorder2, which the
 * style does not expose.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Media.Animation;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	/// <summary>
	/// Inherits from XYSeries2DTriggerExtension, so settings declared there come from the base
	/// class. Every key used in this class is declared on RangeAreaSeries2D.
	/// </summary>
	public class RangeAreaSeries2DTriggerExtension : XYSeries2DTriggerExtension
	{
		/// <summary>
		/// Border1 and Border2 write separate keys, so a trigger can change one border while
		/// leaving the other as it was set elsewhere.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Border1")]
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
		/// <summary>
		/// Separator strings pass through unchanged, including null or empty text, and nothing here
		/// checks them before SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelValueSeparator")]
		[Category("Data")]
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
		/// <summary>
		/// The Marker1 and Marker2 settings form two parallel sets of model, size and visibility
		/// keys, and writing to one set never touches the other.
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
		/// <summary>
		/// Marker sizes are ints passed straight to SetValue, and this class does not reject zero
		/// or negative values.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker1Size")]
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
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Size")]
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
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "Marker2Visible")]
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
		/// <summary>
		/// PointAnimation is typed Marker2DAnimationBase here, whereas the bar trigger extension
		/// uses Bar2DAnimationBase for a member of the same name. The two are different keys
		/// declared on different series types.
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
		/// <summary>
		/// SeriesAnimation has its own key and an Area2DAnimationBase type, kept apart from
		/// PointAnimation.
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
		/// <summary>
		/// Transparency is not clamped here, so whatever double the trigger supplies reaches
		/// SetValue.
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
		/// <summary>
		/// The name of the second value's data member is stored as a plain string, with no check
		/// that it is non-empty.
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
		/// <summary>
		/// DateTimeValue2, Value2 and Value2DataMember are distinct keys, so a trigger that sets
		/// one leaves the others untouched.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "DateTimeValue2")]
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
		/// An integer cast to RangeAreaLabelKind that matches no defined member is still passed
		/// through, since this setter does no validation.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "LabelKind")]
		[Category("Layout")]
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
		/// <summary>
		/// The two angle settings are written independently, with no ordering check between the
		/// minimum and the maximum.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MaxValueAngle")]
		[Category("Layout")]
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
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "MinValueAngle")]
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
		/// <summary>
		/// ActualBorder1 is hidden from IntelliSense by EditorBrowsable and from property grids by
		/// Browsable, yet it still reads and writes RangeAreaSeries2D.ActualBorder1Property like
		/// any other member. That key is distinct from the Border1 key.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "ActualBorder1")]
		public SeriesBorder ActualBorder1
		{
			get
			{
				return this.GetValue<SeriesBorder>(RangeAreaSeries2D.ActualBorder1Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.ActualBorder1Property, value);
			}
		}
		/// <summary>
		/// ActualBorder2 follows the same hiding and the same pattern as ActualBorder1, for the
		/// ActualBorder2 key, which is separate from Border2.
		/// </summary>
		[DXTypedStyleDescription(typeof(RangeAreaSeries2D), "ActualBorder2")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public SeriesBorder ActualBorder2
		{
			get
			{
				return this.GetValue<SeriesBorder>(RangeAreaSeries2D.ActualBorder2Property, typeof(RangeAreaSeries2D));
			}
			set
			{
				this.SetValue(RangeAreaSeries2D.ActualBorder2Property, value);
			}
		}
	}
}
