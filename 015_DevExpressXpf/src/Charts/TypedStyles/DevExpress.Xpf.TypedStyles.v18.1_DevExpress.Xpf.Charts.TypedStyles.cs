#pragma warning disable 1591

namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Base typed style for every indicator. The ErrorBars and BollingerBands styles derive from
	/// it, so every member declared here is available on all of them. Members come in pairs that
	/// address the same dependency property: one takes a literal typed value, and its _Source twin
	/// takes a markup extension such as a binding or resource lookup.
	/// </summary>
	public class IndicatorStyle : DevExpress.Xpf.Charts.TypedStyles.ChartElementStyle {
		/// <summary>
		/// Reports Indicator as the element type this style applies to. Subclasses override it
		/// again, so a BollingerBandsStyle reports BollingerBands rather than Indicator.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(Indicator); }
		/// <summary>
		/// The setter passes the value to SetValue with Indicator.AnimationProperty as the key. The
		/// getter asks GetValue&lt;IndicatorAnimationBase&gt; for the same key and also passes
		/// typeof(Indicator), the class that declares the property.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Animation")]
		[Category("Animation")]
		public IndicatorAnimationBase Animation { set { SetValue(Indicator.AnimationProperty, value); } get { return GetValue<IndicatorAnimationBase>(Indicator.AnimationProperty, typeof(Indicator)); } }
		/// <summary>
		/// Carries the same description and category as Animation, so the designer presents both as
		/// one setting. This member accepts a MarkupExtension and goes through SetSource and
		/// GetSource_ rather than SetValue and GetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Animation")]
		[Category("Animation")]
		public MarkupExtension Animation_Source { set { SetSource(Indicator.AnimationProperty, value); } get { return GetSource_(Indicator.AnimationProperty); } }
		[DXTypedStyleDescription(typeof(Indicator), "AnimationAutoStartMode")]
		[Category("Animation")]
		public AnimationAutoStartMode AnimationAutoStartMode { set { SetValue(Indicator.AnimationAutoStartModeProperty, value); } get { return GetValue<AnimationAutoStartMode>(Indicator.AnimationAutoStartModeProperty, typeof(Indicator)); } }
		/// <summary>
		/// Same _Source pattern as above, keyed by AnimationAutoStartModeProperty. Every _Source
		/// member in this file repeats this shape with its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "AnimationAutoStartMode")]
		[Category("Animation")]
		public MarkupExtension AnimationAutoStartMode_Source { set { SetSource(Indicator.AnimationAutoStartModeProperty, value); } get { return GetSource_(Indicator.AnimationAutoStartModeProperty); } }
		/// <summary>
		/// Brush is the only Indicator member filed under the Brushes category. The others fall
		/// under Animation, Behavior or Presentation.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Brush")]
		[Category("Brushes")]
		public System.Windows.Media.Brush Brush { set { SetValue(Indicator.BrushProperty, value); } get { return GetValue<System.Windows.Media.Brush>(Indicator.BrushProperty, typeof(Indicator)); } }
		/// <summary>
		/// Because the type is MarkupExtension, markup can supply a binding or resource extension
		/// here, where the Brush property itself needs an actual Brush instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Brush")]
		[Category("Brushes")]
		public MarkupExtension Brush_Source { set { SetSource(Indicator.BrushProperty, value); } get { return GetSource_(Indicator.BrushProperty); } }
		/// <summary>
		/// CheckableInLegend and CheckedInLegend are separate bool settings on Indicator. This
		/// class forwards each one on its own and does not link them.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "CheckableInLegend")]
		[Category("Behavior")]
		public bool CheckableInLegend { set { SetValue(Indicator.CheckableInLegendProperty, value); } get { return GetValue<bool>(Indicator.CheckableInLegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "CheckableInLegend")]
		[Category("Behavior")]
		public MarkupExtension CheckableInLegend_Source { set { SetSource(Indicator.CheckableInLegendProperty, value); } get { return GetSource_(Indicator.CheckableInLegendProperty); } }
		/// <summary>
		/// Keyed by CheckedInLegendProperty. Setting it leaves CheckableInLegend unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "CheckedInLegend")]
		[Category("Behavior")]
		public bool CheckedInLegend { set { SetValue(Indicator.CheckedInLegendProperty, value); } get { return GetValue<bool>(Indicator.CheckedInLegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "CheckedInLegend")]
		[Category("Behavior")]
		public MarkupExtension CheckedInLegend_Source { set { SetSource(Indicator.CheckedInLegendProperty, value); } get { return GetSource_(Indicator.CheckedInLegendProperty); } }
		/// <summary>
		/// Typed as object, so the setter accepts any value and the getter applies no type narrower
		/// than object.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Legend")]
		[Category("Presentation")]
		public object Legend { set { SetValue(Indicator.LegendProperty, value); } get { return GetValue<object>(Indicator.LegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "Legend")]
		[Category("Presentation")]
		public MarkupExtension Legend_Source { set { SetSource(Indicator.LegendProperty, value); } get { return GetSource_(Indicator.LegendProperty); } }
		/// <summary>
		/// Takes a WPF DataTemplate for the legend marker. The _Source twin below lets the template
		/// come from a markup extension instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public DataTemplate LegendMarkerTemplate { set { SetValue(Indicator.LegendMarkerTemplateProperty, value); } get { return GetValue<DataTemplate>(Indicator.LegendMarkerTemplateProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public MarkupExtension LegendMarkerTemplate_Source { set { SetSource(Indicator.LegendMarkerTemplateProperty, value); } get { return GetSource_(Indicator.LegendMarkerTemplateProperty); } }
		/// <summary>
		/// The string goes straight to SetValue. Null or empty text is not filtered here.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "LegendText")]
		[Category("Presentation")]
		public string LegendText { set { SetValue(Indicator.LegendTextProperty, value); } get { return GetValue<string>(Indicator.LegendTextProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "LegendText")]
		[Category("Presentation")]
		public MarkupExtension LegendText_Source { set { SetSource(Indicator.LegendTextProperty, value); } get { return GetSource_(Indicator.LegendTextProperty); } }
		/// <summary>
		/// The property and its type share the name LineStyle. C# reads the first LineStyle in the
		/// declaration as the type, so the declaration reads LineStyle LineStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "LineStyle")]
		[Category("Presentation")]
		public LineStyle LineStyle { set { SetValue(Indicator.LineStyleProperty, value); } get { return GetValue<LineStyle>(Indicator.LineStyleProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "LineStyle")]
		[Category("Presentation")]
		public MarkupExtension LineStyle_Source { set { SetSource(Indicator.LineStyleProperty, value); } get { return GetSource_(Indicator.LineStyleProperty); } }
		/// <summary>
		/// ShowInLegend is independent of Visible. Each has its own dependency property, and
		/// neither setter touches the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "ShowInLegend")]
		[Category("Behavior")]
		public bool ShowInLegend { set { SetValue(Indicator.ShowInLegendProperty, value); } get { return GetValue<bool>(Indicator.ShowInLegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "ShowInLegend")]
		[Category("Behavior")]
		public MarkupExtension ShowInLegend_Source { set { SetSource(Indicator.ShowInLegendProperty, value); } get { return GetSource_(Indicator.ShowInLegendProperty); } }
		/// <summary>
		/// Visible is the last of the eleven typed Indicator members. With their _Source twins,
		/// IndicatorStyle declares twenty-two properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Visible")]
		[Category("Behavior")]
		public bool Visible { set { SetValue(Indicator.VisibleProperty, value); } get { return GetValue<bool>(Indicator.VisibleProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "Visible")]
		[Category("Behavior")]
		public MarkupExtension Visible_Source { set { SetSource(Indicator.VisibleProperty, value); } get { return GetSource_(Indicator.VisibleProperty); } }
	}


	/// <summary>
	/// Trigger-side counterpart of IndicatorStyle. It repeats the eleven typed Indicator members
	/// with the same SetValue and GetValue calls. It declares no _Source twins and no GetTargetType
	/// override.
	/// </summary>
	public class IndicatorTriggerExtension : ChartElementTriggerExtension {
		/// <summary>
		/// Forwards the value exactly as IndicatorStyle.Animation does. The description and
		/// category attributes are repeated so both classes present the property the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Animation")]
		[Category("Animation")]
		public IndicatorAnimationBase Animation { set { SetValue(Indicator.AnimationProperty, value); } get { return GetValue<IndicatorAnimationBase>(Indicator.AnimationProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "AnimationAutoStartMode")]
		[Category("Animation")]
		public AnimationAutoStartMode AnimationAutoStartMode { set { SetValue(Indicator.AnimationAutoStartModeProperty, value); } get { return GetValue<AnimationAutoStartMode>(Indicator.AnimationAutoStartModeProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "Brush")]
		[Category("Brushes")]
		public System.Windows.Media.Brush Brush { set { SetValue(Indicator.BrushProperty, value); } get { return GetValue<System.Windows.Media.Brush>(Indicator.BrushProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "CheckableInLegend")]
		[Category("Behavior")]
		public bool CheckableInLegend { set { SetValue(Indicator.CheckableInLegendProperty, value); } get { return GetValue<bool>(Indicator.CheckableInLegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "CheckedInLegend")]
		[Category("Behavior")]
		public bool CheckedInLegend { set { SetValue(Indicator.CheckedInLegendProperty, value); } get { return GetValue<bool>(Indicator.CheckedInLegendProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "Legend")]
		[Category("Presentation")]
		public object Legend { set { SetValue(Indicator.LegendProperty, value); } get { return GetValue<object>(Indicator.LegendProperty, typeof(Indicator)); } }
		/// <summary>
		/// Uses the same DataTemplate forwarding as the style class. Only the literal-value form
		/// exists on the trigger side.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "LegendMarkerTemplate")]
		[Category("Presentation")]
		public DataTemplate LegendMarkerTemplate { set { SetValue(Indicator.LegendMarkerTemplateProperty, value); } get { return GetValue<DataTemplate>(Indicator.LegendMarkerTemplateProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "LegendText")]
		[Category("Presentation")]
		public string LegendText { set { SetValue(Indicator.LegendTextProperty, value); } get { return GetValue<string>(Indicator.LegendTextProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "LineStyle")]
		[Category("Presentation")]
		public LineStyle LineStyle { set { SetValue(Indicator.LineStyleProperty, value); } get { return GetValue<LineStyle>(Indicator.LineStyleProperty, typeof(Indicator)); } }
		[DXTypedStyleDescription(typeof(Indicator), "ShowInLegend")]
		[Category("Behavior")]
		public bool ShowInLegend { set { SetValue(Indicator.ShowInLegendProperty, value); } get { return GetValue<bool>(Indicator.ShowInLegendProperty, typeof(Indicator)); } }
		/// <summary>
		/// Visible ends the Indicator trigger members. Derived trigger extensions add only their
		/// own element's properties on top of these.
		/// </summary>
		[DXTypedStyleDescription(typeof(Indicator), "Visible")]
		[Category("Behavior")]
		public bool Visible { set { SetValue(Indicator.VisibleProperty, value); } get { return GetValue<bool>(Indicator.VisibleProperty, typeof(Indicator)); } }
	}
	/// <summary>
	/// Style for BollingerBands. It inherits every Indicator member and adds three of its own, each
	/// keyed by a BollingerBands dependency property and reading back with typeof(BollingerBands).
	/// </summary>
	public class BollingerBandsStyle : DevExpress.Xpf.Charts.TypedStyles.IndicatorStyle {
		/// <summary>
		/// Overrides the Indicator target type so this style reports BollingerBands.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BollingerBands); }
		/// <summary>
		/// Typed as int. The setter does no range check, so zero or negative counts reach SetValue
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(BollingerBands), "PointsCount")]
		[Category("Behavior")]
		public int PointsCount { set { SetValue(BollingerBands.PointsCountProperty, value); } get { return GetValue<int>(BollingerBands.PointsCountProperty, typeof(BollingerBands)); } }
		[DXTypedStyleDescription(typeof(BollingerBands), "PointsCount")]
		[Category("Behavior")]
		public MarkupExtension PointsCount_Source { set { SetSource(BollingerBands.PointsCountProperty, value); } get { return GetSource_(BollingerBands.PointsCountProperty); } }
		/// <summary>
		/// The double is forwarded as is, and no bounds are enforced in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(BollingerBands), "StandardDeviationMultiplier")]
		[Category("Behavior")]
		public double StandardDeviationMultiplier { set { SetValue(BollingerBands.StandardDeviationMultiplierProperty, value); } get { return GetValue<double>(BollingerBands.StandardDeviationMultiplierProperty, typeof(BollingerBands)); } }
		[DXTypedStyleDescription(typeof(BollingerBands), "StandardDeviationMultiplier")]
		[Category("Behavior")]
		public MarkupExtension StandardDeviationMultiplier_Source { set { SetSource(BollingerBands.StandardDeviationMultiplierProperty, value); } get { return GetSource_(BollingerBands.StandardDeviationMultiplierProperty); } }
		/// <summary>
		/// ValueLevel is both the property name and its type, as with LineStyle in IndicatorStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(BollingerBands), "ValueLevel")]
		[Category("Behavior")]
		public ValueLevel ValueLevel { set { SetValue(BollingerBands.ValueLevelProperty, value); } get { return GetValue<ValueLevel>(BollingerBands.ValueLevelProperty, typeof(BollingerBands)); } }
		[DXTypedStyleDescription(typeof(BollingerBands), "ValueLevel")]
		[Category("Behavior")]
		public MarkupExtension ValueLevel_Source { set { SetSource(BollingerBands.ValueLevelProperty, value); } get { return GetSource_(BollingerBands.ValueLevelProperty); } }
	}


	/// <summary>
	/// Extends IndicatorTriggerExtension with the same three BollingerBands members as
	/// BollingerBandsStyle, without the _Source variants.
	/// </summary>
	public class BollingerBandsTriggerExtension : IndicatorTriggerExtension {
		[DXTypedStyleDescription(typeof(BollingerBands), "PointsCount")]
		[Category("Behavior")]
		public int PointsCount { set { SetValue(BollingerBands.PointsCountProperty, value); } get { return GetValue<int>(BollingerBands.PointsCountProperty, typeof(BollingerBands)); } }
		/// <summary>
		/// Keyed by BollingerBands.StandardDeviationMultiplierProperty, the same key the style
		/// class uses. A trigger and a style therefore address one setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(BollingerBands), "StandardDeviationMultiplier")]
		[Category("Behavior")]
		public double StandardDeviationMultiplier { set { SetValue(BollingerBands.StandardDeviationMultiplierProperty, value); } get { return GetValue<double>(BollingerBands.StandardDeviationMultiplierProperty, typeof(BollingerBands)); } }
		[DXTypedStyleDescription(typeof(BollingerBands), "ValueLevel")]
		[Category("Behavior")]
		public ValueLevel ValueLevel { set { SetValue(BollingerBands.ValueLevelProperty, value); } get { return GetValue<ValueLevel>(BollingerBands.ValueLevelProperty, typeof(BollingerBands)); } }
	}
	/// <summary>
	/// Intermediate style for the error-bar family. The DataSourceBased, FixedValue, Percentage,
	/// StandardDeviation and StandardError styles all derive from it and inherit Direction and
	/// EndStyle along with the Indicator members.
	/// </summary>
	public class ErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.IndicatorStyle {
		/// <summary>
		/// Every error-bar style below overrides this again, so ErrorBars is reported only when
		/// ErrorBarsStyle itself is used.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(ErrorBars); }
		/// <summary>
		/// This enum-typed member is filed under Appearance, unlike the Behavior and Data
		/// categories used by the derived error-bar styles.
		/// </summary>
		[DXTypedStyleDescription(typeof(ErrorBars), "Direction")]
		[Category("Appearance")]
		public ErrorBarDirection Direction { set { SetValue(ErrorBars.DirectionProperty, value); } get { return GetValue<ErrorBarDirection>(ErrorBars.DirectionProperty, typeof(ErrorBars)); } }
		[DXTypedStyleDescription(typeof(ErrorBars), "Direction")]
		[Category("Appearance")]
		public MarkupExtension Direction_Source { set { SetSource(ErrorBars.DirectionProperty, value); } get { return GetSource_(ErrorBars.DirectionProperty); } }
		/// <summary>
		/// EndStyle pairs with EndStyle_Source just below, and both address
		/// ErrorBars.EndStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ErrorBars), "EndStyle")]
		[Category("Appearance")]
		public ErrorBarEndStyle EndStyle { set { SetValue(ErrorBars.EndStyleProperty, value); } get { return GetValue<ErrorBarEndStyle>(ErrorBars.EndStyleProperty, typeof(ErrorBars)); } }
		[DXTypedStyleDescription(typeof(ErrorBars), "EndStyle")]
		[Category("Appearance")]
		public MarkupExtension EndStyle_Source { set { SetSource(ErrorBars.EndStyleProperty, value); } get { return GetSource_(ErrorBars.EndStyleProperty); } }
	}


	/// <summary>
	/// Trigger counterpart of ErrorBarsStyle. Each concrete error-bar trigger extension below
	/// inherits from it.
	/// </summary>
	public class ErrorBarsTriggerExtension : IndicatorTriggerExtension {
		[DXTypedStyleDescription(typeof(ErrorBars), "Direction")]
		[Category("Appearance")]
		public ErrorBarDirection Direction { set { SetValue(ErrorBars.DirectionProperty, value); } get { return GetValue<ErrorBarDirection>(ErrorBars.DirectionProperty, typeof(ErrorBars)); } }
		/// <summary>
		/// Forwards the value with ErrorBars.EndStyleProperty and reads back with
		/// typeof(ErrorBars), as the style class does.
		/// </summary>
		[DXTypedStyleDescription(typeof(ErrorBars), "EndStyle")]
		[Category("Appearance")]
		public ErrorBarEndStyle EndStyle { set { SetValue(ErrorBars.EndStyleProperty, value); } get { return GetValue<ErrorBarEndStyle>(ErrorBars.EndStyleProperty, typeof(ErrorBars)); } }
	}
	/// <summary>
	/// Error bars whose sizes are named by data members. The class adds two string properties, each
	/// with a _Source twin.
	/// </summary>
	public class DataSourceBasedErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.ErrorBarsStyle {
		/// <summary>
		/// Overrides the ErrorBars target type so this style reports DataSourceBasedErrorBars.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DataSourceBasedErrorBars); }
		/// <summary>
		/// The member-name string is passed on unchecked, so a null or empty name is not rejected
		/// here.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "NegativeErrorDataMember")]
		[Category("Data")]
		public string NegativeErrorDataMember { set { SetValue(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty, value); } get { return GetValue<string>(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty, typeof(DataSourceBasedErrorBars)); } }
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "NegativeErrorDataMember")]
		[Category("Data")]
		public MarkupExtension NegativeErrorDataMember_Source { set { SetSource(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty, value); } get { return GetSource_(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty); } }
		/// <summary>
		/// Mirrors NegativeErrorDataMember for the positive side, using
		/// PositiveErrorDataMemberProperty. The two sides are set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "PositiveErrorDataMember")]
		[Category("Data")]
		public string PositiveErrorDataMember { set { SetValue(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty, value); } get { return GetValue<string>(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty, typeof(DataSourceBasedErrorBars)); } }
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "PositiveErrorDataMember")]
		[Category("Data")]
		public MarkupExtension PositiveErrorDataMember_Source { set { SetSource(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty, value); } get { return GetSource_(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty); } }
	}


	/// <summary>
	/// Trigger counterpart holding the two data-member strings, stacked on top of the inherited
	/// ErrorBars and Indicator trigger members.
	/// </summary>
	public class DataSourceBasedErrorBarsTriggerExtension : ErrorBarsTriggerExtension {
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "NegativeErrorDataMember")]
		[Category("Data")]
		public string NegativeErrorDataMember { set { SetValue(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty, value); } get { return GetValue<string>(DataSourceBasedErrorBars.NegativeErrorDataMemberProperty, typeof(DataSourceBasedErrorBars)); } }
		/// <summary>
		/// Keyed by the same PositiveErrorDataMemberProperty as the style class. No _Source form is
		/// offered here.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataSourceBasedErrorBars), "PositiveErrorDataMember")]
		[Category("Data")]
		public string PositiveErrorDataMember { set { SetValue(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty, value); } get { return GetValue<string>(DataSourceBasedErrorBars.PositiveErrorDataMemberProperty, typeof(DataSourceBasedErrorBars)); } }
	}
	/// <summary>
	/// Error bars sized by two fixed double values, one for each side.
	/// </summary>
	public class FixedValueErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.ErrorBarsStyle {
		protected override System.Type GetTargetType() { return typeof(FixedValueErrorBars); }
		/// <summary>
		/// No sign or range check runs before SetValue, so any double, including negative numbers
		/// or NaN, is passed on.
		/// </summary>
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "NegativeError")]
		[Category("Behavior")]
		public double NegativeError { set { SetValue(FixedValueErrorBars.NegativeErrorProperty, value); } get { return GetValue<double>(FixedValueErrorBars.NegativeErrorProperty, typeof(FixedValueErrorBars)); } }
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "NegativeError")]
		[Category("Behavior")]
		public MarkupExtension NegativeError_Source { set { SetSource(FixedValueErrorBars.NegativeErrorProperty, value); } get { return GetSource_(FixedValueErrorBars.NegativeErrorProperty); } }
		/// <summary>
		/// Keyed by PositiveErrorProperty. Setting it leaves NegativeError unchanged, because each
		/// side has its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "PositiveError")]
		[Category("Behavior")]
		public double PositiveError { set { SetValue(FixedValueErrorBars.PositiveErrorProperty, value); } get { return GetValue<double>(FixedValueErrorBars.PositiveErrorProperty, typeof(FixedValueErrorBars)); } }
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "PositiveError")]
		[Category("Behavior")]
		public MarkupExtension PositiveError_Source { set { SetSource(FixedValueErrorBars.PositiveErrorProperty, value); } get { return GetSource_(FixedValueErrorBars.PositiveErrorProperty); } }
	}


	/// <summary>
	/// Trigger counterpart with the same two doubles and no _Source members.
	/// </summary>
	public class FixedValueErrorBarsTriggerExtension : ErrorBarsTriggerExtension {
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "NegativeError")]
		[Category("Behavior")]
		public double NegativeError { set { SetValue(FixedValueErrorBars.NegativeErrorProperty, value); } get { return GetValue<double>(FixedValueErrorBars.NegativeErrorProperty, typeof(FixedValueErrorBars)); } }
		[DXTypedStyleDescription(typeof(FixedValueErrorBars), "PositiveError")]
		[Category("Behavior")]
		public double PositiveError { set { SetValue(FixedValueErrorBars.PositiveErrorProperty, value); } get { return GetValue<double>(FixedValueErrorBars.PositiveErrorProperty, typeof(FixedValueErrorBars)); } }
	}
	/// <summary>
	/// Error bars configured by a single Percent value.
	/// </summary>
	public class PercentageErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.ErrorBarsStyle {
		protected override System.Type GetTargetType() { return typeof(PercentageErrorBars); }
		/// <summary>
		/// Percent is a plain double, and this class does not convert or scale it before SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(PercentageErrorBars), "Percent")]
		[Category("Behavior")]
		public double Percent { set { SetValue(PercentageErrorBars.PercentProperty, value); } get { return GetValue<double>(PercentageErrorBars.PercentProperty, typeof(PercentageErrorBars)); } }
		[DXTypedStyleDescription(typeof(PercentageErrorBars), "Percent")]
		[Category("Behavior")]
		public MarkupExtension Percent_Source { set { SetSource(PercentageErrorBars.PercentProperty, value); } get { return GetSource_(PercentageErrorBars.PercentProperty); } }
	}


	/// <summary>
	/// Trigger counterpart that adds only Percent to the inherited members.
	/// </summary>
	public class PercentageErrorBarsTriggerExtension : ErrorBarsTriggerExtension {
		[DXTypedStyleDescription(typeof(PercentageErrorBars), "Percent")]
		[Category("Behavior")]
		public double Percent { set { SetValue(PercentageErrorBars.PercentProperty, value); } get { return GetValue<double>(PercentageErrorBars.PercentProperty, typeof(PercentageErrorBars)); } }
	}
	/// <summary>
	/// Error bars configured by a single Multiplier value.
	/// </summary>
	public class StandardDeviationErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.ErrorBarsStyle {
		protected override System.Type GetTargetType() { return typeof(StandardDeviationErrorBars); }
		/// <summary>
		/// The only member specific to StandardDeviationErrorBars, keyed by MultiplierProperty. It
		/// is a separate setting from BollingerBands.StandardDeviationMultiplier despite the
		/// similar name.
		/// </summary>
		[DXTypedStyleDescription(typeof(StandardDeviationErrorBars), "Multiplier")]
		[Category("Behavior")]
		public double Multiplier { set { SetValue(StandardDeviationErrorBars.MultiplierProperty, value); } get { return GetValue<double>(StandardDeviationErrorBars.MultiplierProperty, typeof(StandardDeviationErrorBars)); } }
		[DXTypedStyleDescription(typeof(StandardDeviationErrorBars), "Multiplier")]
		[Category("Behavior")]
		public MarkupExtension Multiplier_Source { set { SetSource(StandardDeviationErrorBars.MultiplierProperty, value); } get { return GetSource_(StandardDeviationErrorBars.MultiplierProperty); } }
	}


	/// <summary>
	/// Trigger counterpart that adds only Multiplier to the inherited ErrorBars and Indicator
	/// members.
	/// </summary>
	public class StandardDeviationErrorBarsTriggerExtension : ErrorBarsTriggerExtension {
		[DXTypedStyleDescription(typeof(StandardDeviationErrorBars), "Multiplier")]
		[Category("Behavior")]
		public double Multiplier { set { SetValue(StandardDeviationErrorBars.MultiplierProperty, value); } get { return GetValue<double>(StandardDeviationErrorBars.MultiplierProperty, typeof(StandardDeviationErrorBars)); } }
	}
	/// <summary>
	/// Adds no properties and changes only the target type. It exposes exactly the ErrorBars and
	/// Indicator members while reporting StandardErrorBars.
	/// </summary>
	public class StandardErrorBarsStyle : DevExpress.Xpf.Charts.TypedStyles.ErrorBarsStyle {
		protected override System.Type GetTargetType() { return typeof(StandardErrorBars); }
	}


	/// <summary>
	/// Declares no members, so it offers the inherited ErrorBars and Indicator trigger properties
	/// unchanged.
	/// </summary>
	public class StandardErrorBarsTriggerExtension : ErrorBarsTriggerExtension {
	}

}
#pragma warning restore 1591
