/*
 * Wraps chart elements, indicators, legend items, marker render controls, titles and work-time
 * rules as strongly typed style and trigger objects. Each Style class overrides GetTargetType to
 * name the chart type it styles, and exposes that type's dependency properties as typed CLR
 * properties. Their getters call GetValue<T> with the chart type's static dependency-property
 * field and the owning type, and their setters pass the same field to SetValue. Most style
 * properties also have a MarkupExtension "_Source" twin that goes through GetSource_ and SetSource
 * under the same field. TriggerExtension classes mirror the style hierarchy with value properties
 * only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Trigger-side wrapper for DetrendedPriceOscillator; it derives from the separate-pane
	/// indicator trigger base, so inherited members come from there and only the two
	/// oscillator-specific properties are added here, neither with a MarkupExtension twin.
	/// </summary>
	public class DetrendedPriceOscillatorTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.DetrendedPriceOscillator), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				// Passes both the dependency property and DetrendedPriceOscillator as owner type;
				// the type argument Int32 fixes the CLR type the caller receives.
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.DetrendedPriceOscillator.PointsCountProperty, typeof(DevExpress.Xpf.Charts.DetrendedPriceOscillator));
			} 
			set {
				// Writes under the same PointsCountProperty field the getter reads, so a value set
				// here is the one later read back through that key.
				this.SetValue(DevExpress.Xpf.Charts.DetrendedPriceOscillator.PointsCountProperty, value);
			}
		}

		/// <summary>
		/// The two attributes appear in the opposite order from PointsCount above; C# attribute
		/// order carries no meaning, so the pair is equivalent.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.DetrendedPriceOscillator), "ValueLevel")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.DetrendedPriceOscillator.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.DetrendedPriceOscillator));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.DetrendedPriceOscillator.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Style for RateOfChange; every property comes as a typed value plus a "_Source"
	/// MarkupExtension twin that targets the same dependency property, so XAML can give either a
	/// literal or an extension such as a binding.
	/// </summary>
	public class RateOfChangeStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override Type GetTargetType() {
			// GetTargetType is the protected override through which the base style obtains the
			// element type; it must match the owner of the dependency-property fields used below,
			// here RateOfChange.
			return typeof(DevExpress.Xpf.Charts.RateOfChange);
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty, typeof(DevExpress.Xpf.Charts.RateOfChange));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty, value);
			}
		}

		/// <summary>
		/// Carries the same description attribute as PointsCount because both address
		/// RateOfChange.PointsCountProperty; only the CLR type differs, MarkupExtension instead of
		/// Int32.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "PointsCount")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension PointsCount_Source { 
			get{
				// Reads back through GetSource_ keyed by PointsCountProperty, unlike the typed
				// getter, which also passes the owner type.
				return GetSource_(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty);
			} 
			set {
				// Hands the extension object to SetSource unevaluated; the Int32 PointsCount
				// setter and this one share the key PointsCountProperty.
				this.SetSource(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "ValueLevel")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				// ValueLevel is read as the chart's own ValueLevel type, so the style holds
				// whichever level value the caller assigns.
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.RateOfChange));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "ValueLevel")]
		public System.Windows.Markup.MarkupExtension ValueLevel_Source { 
			get{
				// Same pattern as PointsCount_Source, keyed by ValueLevelProperty.
				return GetSource_(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger counterpart of RateOfChangeStyle; it keeps the typed PointsCount and ValueLevel but
	/// has no "_Source" properties.
	/// </summary>
	public class RateOfChangeTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty, typeof(DevExpress.Xpf.Charts.RateOfChange));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RateOfChange.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RateOfChange), "ValueLevel")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.RateOfChange));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RateOfChange.ValueLevelProperty, value);
			}
		}

	}

	/// <summary>
	/// Style for RelativeStrengthIndex built exactly like RateOfChangeStyle, with the
	/// RelativeStrengthIndex fields and owner type substituted in each accessor.
	/// </summary>
	public class RelativeStrengthIndexStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override Type GetTargetType() {
			// Returning RelativeStrengthIndex keeps the target type consistent with the
			// RelativeStrengthIndex.*Property fields referenced by every accessor in this class.
			return typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex);
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty, typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "PointsCount")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension PointsCount_Source { 
			get{
				// Looks up the stored extension for RelativeStrengthIndex.PointsCountProperty; the
				// Int32 PointsCount above reads through the same field.
				return GetSource_(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "ValueLevel")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "ValueLevel")]
		public System.Windows.Markup.MarkupExtension ValueLevel_Source { 
			get{
				return GetSource_(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for RelativeStrengthIndex with the typed value properties only.
	/// </summary>
	public class RelativeStrengthIndexTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty, typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RelativeStrengthIndex.PointsCountProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex), "ValueLevel")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.RelativeStrengthIndex));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.RelativeStrengthIndex.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Style for TripleExponentialMovingAverageTrix, same four-member layout as the other
	/// separate-pane indicator styles in this namespace.
	/// </summary>
	public class TripleExponentialMovingAverageTrixStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix);
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				// Owner type passed to GetValue is TripleExponentialMovingAverageTrix, matching
				// both the field and GetTargetType.
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty, typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "PointsCount")]
		public System.Windows.Markup.MarkupExtension PointsCount_Source { 
			get{
				return GetSource_(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty);
			} 
			set {
				// Keyed by the TRIX PointsCountProperty field; a field from another indicator here
				// would attach the extension to that indicator's property instead.
				this.SetSource(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "ValueLevel")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "ValueLevel")]
		public System.Windows.Markup.MarkupExtension ValueLevel_Source { 
			get{
				return GetSource_(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for TripleExponentialMovingAverageTrix with PointsCount and ValueLevel only.
	/// </summary>
	public class TripleExponentialMovingAverageTrixTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty, typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix), "ValueLevel")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TripleExponentialMovingAverageTrix.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Style for StandardDeviation; it derives from the separate-pane indicator style base like the
	/// other indicator styles here.
	/// </summary>
	public class StandardDeviationStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.StandardDeviation);
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "PointsCount")]
		[System.ComponentModel.Category("Behavior")]
		public System.Int32 PointsCount { 
			get{
				// Int32 read against StandardDeviation.PointsCountProperty with StandardDeviation
				// as owner.
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty, typeof(DevExpress.Xpf.Charts.StandardDeviation));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "PointsCount")]
		public System.Windows.Markup.MarkupExtension PointsCount_Source { 
			get{
				return GetSource_(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "ValueLevel")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.StandardDeviation));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty, value);
			}
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "ValueLevel")]
		public System.Windows.Markup.MarkupExtension ValueLevel_Source { 
			get{
				// Extension lookup for StandardDeviation.ValueLevelProperty, the same key the
				// typed ValueLevel above writes with SetValue.
				return GetSource_(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for StandardDeviation; value properties only.
	/// </summary>
	public class StandardDeviationTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "PointsCount")]
		public System.Int32 PointsCount { 
			get{
				return GetValue<System.Int32>(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty, typeof(DevExpress.Xpf.Charts.StandardDeviation));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.StandardDeviation.PointsCountProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.StandardDeviation), "ValueLevel")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Charts.ValueLevel ValueLevel { 
			get{
				return GetValue<DevExpress.Xpf.Charts.ValueLevel>(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty, typeof(DevExpress.Xpf.Charts.StandardDeviation));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.StandardDeviation.ValueLevelProperty, value);
			}
		}

	}

	/// <summary>
	/// Style for TrendLine, derived from FinancialIndicatorStyle rather than the separate-pane
	/// base, so it adds neither PointsCount nor ValueLevel; its one own property is
	/// ExtrapolateToInfinity.
	/// </summary>
	public class TrendLineStyle : FinancialIndicatorStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.TrendLine);
		}

		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TrendLine), "ExtrapolateToInfinity")]
		public System.Boolean ExtrapolateToInfinity { 
			get{
				// Reads the Boolean through TrendLine.ExtrapolateToInfinityProperty, passing
				// TrendLine as owner type.
				return GetValue<System.Boolean>(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty, typeof(DevExpress.Xpf.Charts.TrendLine));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TrendLine), "ExtrapolateToInfinity")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ExtrapolateToInfinity_Source { 
			get{
				// Returns the extension registered under ExtrapolateToInfinityProperty; it is
				// typed MarkupExtension, so any extension object fits, not only Boolean literals.
				return GetSource_(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for TrendLine over FinancialIndicatorTriggerExtension, carrying just the
	/// Boolean ExtrapolateToInfinity.
	/// </summary>
	public class TrendLineTriggerExtension : FinancialIndicatorTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.TrendLine), "ExtrapolateToInfinity")]
		public System.Boolean ExtrapolateToInfinity { 
			get{
				return GetValue<System.Boolean>(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty, typeof(DevExpress.Xpf.Charts.TrendLine));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.TrendLine.ExtrapolateToInfinityProperty, value);
			}
		}

	}

	/// <summary>
	/// Style for CustomLegendItem over ChartNotificationElementStyle; MarkerBrush and
	/// MarkerTemplate sit in the "Presentation" category and Text in "Data", each with a "_Source"
	/// twin.
	/// </summary>
	public class CustomLegendItemStyle : ChartNotificationElementStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.CustomLegendItem);
		}

		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerBrush")]
		public System.Windows.Media.Brush MarkerBrush { 
			get{
				// Brush is a reference type, so this getter returns whatever brush object the
				// value store holds for MarkerBrushProperty, which may be null.
				return GetValue<System.Windows.Media.Brush>(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerBrush")]
		[System.ComponentModel.Category("Presentation")]
		public System.Windows.Markup.MarkupExtension MarkerBrush_Source { 
			get{
				// MarkerBrush_Source shares the "Presentation" category with MarkerBrush so both
				// appear together in a designer property grid.
				return GetSource_(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty, value);
			}
		}

		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerTemplate")]
		public System.Windows.DataTemplate MarkerTemplate { 
			get{
				// Reads a DataTemplate for the legend marker under MarkerTemplateProperty with
				// CustomLegendItem as owner.
				return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty, value);
			}
		}

		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerTemplate")]
		public System.Windows.Markup.MarkupExtension MarkerTemplate_Source { 
			get{
				return GetSource_(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "Text")]
		[System.ComponentModel.Category("Data")]
		public System.String Text { 
			get{
				// String is a reference type, so a null Text can be set and read back through
				// these accessors.
				return GetValue<System.String>(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "Text")]
		[System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension Text_Source { 
			get{
				// Text_Source lets the legend text come from a MarkupExtension, stored under
				// TextProperty like the typed Text.
				return GetSource_(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for CustomLegendItem over ChartNotificationElementTriggerExtension, with
	/// MarkerBrush, MarkerTemplate and Text as plain values.
	/// </summary>
	public class CustomLegendItemTriggerExtension : ChartNotificationElementTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerBrush")]
		public System.Windows.Media.Brush MarkerBrush { 
			get{
				return GetValue<System.Windows.Media.Brush>(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.MarkerBrushProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "MarkerTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public System.Windows.DataTemplate MarkerTemplate { 
			get{
				return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.MarkerTemplateProperty, value);
			}
		}

		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CustomLegendItem), "Text")]
		public System.String Text { 
			get{
				return GetValue<System.String>(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty, typeof(DevExpress.Xpf.Charts.CustomLegendItem));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.CustomLegendItem.TextProperty, value);
			}
		}

	}

	/// <summary>
	/// Style for GradientLegendItemPanel built on the WPF Panel typed style, so panel-level
	/// properties are inherited and this class adds only GradientControl.
	/// </summary>
	public class GradientLegendItemPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel);
		}

		/// <summary>
		/// GradientControl carries no Category attribute, so a property grid places it in its
		/// default group instead of "Behavior" or "Presentation".
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel), "GradientControl")]
		public System.Windows.FrameworkElement GradientControl { 
			get{
				// Value type is FrameworkElement: the style holds an element object under
				// GradientControlProperty.
				return GetValue<System.Windows.FrameworkElement>(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty, typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel), "GradientControl")]
		public System.Windows.Markup.MarkupExtension GradientControl_Source { 
			get{
				// Extension lookup keyed by GradientLegendItemPanel.GradientControlProperty, the
				// same field used by GradientControl above.
				return GetSource_(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger counterpart over the WPF PanelTriggerExtension, exposing GradientControl as a value
	/// only.
	/// </summary>
	public class GradientLegendItemPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel), "GradientControl")]
		public System.Windows.FrameworkElement GradientControl { 
			get{
				return GetValue<System.Windows.FrameworkElement>(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty, typeof(DevExpress.Xpf.Charts.GradientLegendItemPanel));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.GradientLegendItemPanel.GradientControlProperty, value);
			}
		}

	}

	/// <summary>
	/// Root style for the marker render controls; it declares no properties, only the target type,
	/// and the Line, Bar, Point and Geometry marker styles derive from it and override
	/// GetTargetType again.
	/// </summary>
	public class MarkerRenderControlBaseStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.MarkerRenderControlBase);
		}
	}
	/// <summary>
	/// Empty trigger base for the marker render controls, so each marker trigger below inherits
	/// FrameworkElement trigger members through it.
	/// </summary>
	public class MarkerRenderControlBaseTriggerExtension : FrameworkElementTriggerExtension {
	}

	/// <summary>
	/// Inherits everything from MarkerRenderControlBaseStyle and differs only in the target type it
	/// reports.
	/// </summary>
	public class LineMarkerRenderControlStyle : MarkerRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.LineMarkerRenderControl);
		}
	}
	/// <summary>
	/// No members of its own; it exists so the trigger hierarchy mirrors the style hierarchy for
	/// LineMarkerRenderControl.
	/// </summary>
	public class LineMarkerRenderControlTriggerExtension : MarkerRenderControlBaseTriggerExtension {
	}

	public class BarMarkerRenderControlStyle : MarkerRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.BarMarkerRenderControl);
		}
	}
	public class BarMarkerRenderControlTriggerExtension : MarkerRenderControlBaseTriggerExtension {
	}

	public class PointMarkerRenderControlStyle : MarkerRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.PointMarkerRenderControl);
		}
	}
	public class PointMarkerRenderControlTriggerExtension : MarkerRenderControlBaseTriggerExtension {
	}

	public class GeometryMarkerRenderControlStyle : MarkerRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.GeometryMarkerRenderControl);
		}
	}
	public class GeometryMarkerRenderControlTriggerExtension : MarkerRenderControlBaseTriggerExtension {
	}

	/// <summary>
	/// Style chain is two levels deep here: AreaMarkerRenderControlStyle derives from
	/// GeometryMarkerRenderControlStyle, which derives from MarkerRenderControlBaseStyle, and this
	/// override supersedes both.
	/// </summary>
	public class AreaMarkerRenderControlStyle : GeometryMarkerRenderControlStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.AreaMarkerRenderControl);
		}
	}
	/// <summary>
	/// Mirrors the style chain on the trigger side through
	/// GeometryMarkerRenderControlTriggerExtension.
	/// </summary>
	public class AreaMarkerRenderControlTriggerExtension : GeometryMarkerRenderControlTriggerExtension {
	}

	/// <summary>
	/// Style for LegendTitle; it adds no properties and takes all of its members from
	/// TitleBaseStyle.
	/// </summary>
	public class LegendTitleStyle : TitleBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.LegendTitle);
		}
	}
	public class LegendTitleTriggerExtension : TitleBaseTriggerExtension {
	}

	/// <summary>
	/// Style for SeriesLabelForChartModel built directly on the WPF Control typed style, with no
	/// chart-specific properties.
	/// </summary>
	public class SeriesLabelForChartModelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.SeriesLabelForChartModel);
		}
	}
	public class SeriesLabelForChartModelTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
	}

	/// <summary>
	/// Style for WorkTimeRule over ChartNonVisualElementStyle; it exposes Date and Weekdays with
	/// "_Source" twins, while WorkIntervals is declared only on the trigger extension below.
	/// </summary>
	public class WorkTimeRuleStyle : ChartNonVisualElementStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.WorkTimeRule);
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Date")]
		[System.ComponentModel.Category("Common")]
		public System.Nullable<System.DateTime> Date { 
			get{
				// The type argument is Nullable<DateTime>, so a null Date can be stored and read
				// back as null.
				return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty, typeof(DevExpress.Xpf.Charts.WorkTimeRule));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty, value);
			}
		}

		[System.ComponentModel.Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Date")]
		public System.Windows.Markup.MarkupExtension Date_Source { 
			get{
				// Extension lookup under WorkTimeRule.DateProperty.
				return GetSource_(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty, value);
			}
		}

		[System.ComponentModel.Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Weekdays")]
		public Weekday Weekdays { 
			get{
				// Weekday is written unqualified and resolves through the enclosing namespaces or
				// the using directives; it is read under WeekdaysProperty with WorkTimeRule as
				// owner.
				return GetValue<Weekday>(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty, typeof(DevExpress.Xpf.Charts.WorkTimeRule));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty, value);
			}
		}

		[System.ComponentModel.Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Weekdays")]
		public System.Windows.Markup.MarkupExtension Weekdays_Source { 
			get{
				// Same key as the typed Weekdays accessors, WeekdaysProperty.
				return GetSource_(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty);
			} 
			set {
				this.SetSource(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty, value);
			}
		}

	}
	/// <summary>
	/// Trigger wrapper for WorkTimeRule over ChartNonVisualElementTriggerExtension; besides Date
	/// and Weekdays it exposes WorkIntervals, all as plain values.
	/// </summary>
	public class WorkTimeRuleTriggerExtension : ChartNonVisualElementTriggerExtension {
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Date")]
		[System.ComponentModel.Category("Common")]
		public System.Nullable<System.DateTime> Date { 
			get{
				return GetValue<System.Nullable<System.DateTime>>(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty, typeof(DevExpress.Xpf.Charts.WorkTimeRule));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.WorkTimeRule.DateProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "Weekdays")]
		[System.ComponentModel.Category("Common")]
		public Weekday Weekdays { 
			get{
				return GetValue<Weekday>(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty, typeof(DevExpress.Xpf.Charts.WorkTimeRule));
			} 
			set {
				this.SetValue(DevExpress.Xpf.Charts.WorkTimeRule.WeekdaysProperty, value);
			}
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.WorkTimeRule), "WorkIntervals")]
		[System.ComponentModel.Category("Common")]
		public TimeIntervalCollection WorkIntervals { 
			get{
				// Reads the TimeIntervalCollection object stored under WorkIntervalsProperty with
				// WorkTimeRule as owner.
				return GetValue<TimeIntervalCollection>(DevExpress.Xpf.Charts.WorkTimeRule.WorkIntervalsProperty, typeof(DevExpress.Xpf.Charts.WorkTimeRule));
			} 
			set {
				// Assigns a whole collection object under WorkIntervalsProperty; the setter does
				// not add to or merge with a collection already held.
				this.SetValue(DevExpress.Xpf.Charts.WorkTimeRule.WorkIntervalsProperty, value);
			}
		}

	}
}
