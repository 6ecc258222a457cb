/*
 * Exposes the settable properties of a chart Series as typed CLR properties on a trigger
 * extension, so each one can be read and written under its own name and type instead of through a
 * raw dependency property key. Every property has the same shape. The getter calls the inherited
 * GetValue<T> with the matching Series dependency property and typeof(Series). The setter calls
 * the inherited SetValue with that same dependency property and the new value. No fields are
 * declared here, so anything these calls store or look up belongs to ChartElementTriggerExtension.
 * XYSeriesTriggerExtension derives from this class and adds XYSeries properties in the same
 * pattern.
 */
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Beyond its property wrappers this class has no behavior of its own. Adding another Series
	/// property means copying one block and changing four things together: the declared type, the
	/// GetValue type argument, the dependency property field in both accessors, and the name string
	/// in the description attribute.
	/// </summary>
	public class SeriesTriggerExtension : ChartElementTriggerExtension {
		/// <summary>
		/// In every block the string given to DXTypedStyleDescription equals both the wrapper's
		/// name and the prefix of the dependency property field. The compiler does not check that
		/// string, so a rename has to change all three by hand. Category only groups the property
		/// in designer property grids.
		/// </summary>
		[System.ComponentModel.Category("Animation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "AnimationAutoStartMode")]
		public DevExpress.Xpf.Charts.AnimationAutoStartMode AnimationAutoStartMode {
			// The getter passes typeof(Series) along with the property, while the setter passes
			// only the property and value. This split repeats in every wrapper below.
			get { return GetValue<DevExpress.Xpf.Charts.AnimationAutoStartMode>(DevExpress.Xpf.Charts.Series.AnimationAutoStartModeProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.AnimationAutoStartModeProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ArgumentDataMember")]
		public string ArgumentDataMember {
			// ArgumentDataMember, ColorDataMember, ValueDataMember and ToolTipHintDataMember are
			// plain strings. The wrappers forward whatever string they are given, including null
			// or empty, with no check of their own.
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ArgumentDataMemberProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ArgumentDataMemberProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ArgumentScaleType")]
		public DevExpress.Xpf.Charts.ScaleType ArgumentScaleType {
			// ArgumentScaleType and ValueScaleType share the ScaleType enum but map to different
			// dependency properties. Swapping the field in either accessor would still compile and
			// would read or write the other setting.
			get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series.ArgumentScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ArgumentScaleTypeProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "CheckableInLegend")]
		public bool CheckableInLegend {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.Series.CheckableInLegendProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.CheckableInLegendProperty, value); }
		}
		/// <summary>
		/// CheckedInLegend is a dependency property separate from CheckableInLegend above. Nothing
		/// in these wrappers ties one to the other.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "CheckedInLegend")]
		public bool CheckedInLegend {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.Series.CheckedInLegendProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.CheckedInLegendProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ColorDataMember")]
		public string ColorDataMember {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ColorDataMemberProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ColorDataMemberProperty, value); }
		}
		[System.ComponentModel.Category("Appearance")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "Colorizer")]
		public DevExpress.Xpf.Charts.ChartColorizerBase Colorizer {
			// The declared type is the base class ChartColorizerBase, so an instance of any class
			// derived from it can be passed through.
			get { return GetValue<DevExpress.Xpf.Charts.ChartColorizerBase>(DevExpress.Xpf.Charts.Series.ColorizerProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ColorizerProperty, value); }
		}
		/// <summary>
		/// EditorBrowsable(Never) hides DataFiltersConjunctionMode from IntelliSense and
		/// Browsable(false) hides it from property grids. It stays public and can still be set from
		/// code or markup.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "DataFiltersConjunctionMode")]
		public DevExpress.Xpf.Charts.ConjunctionTypes DataFiltersConjunctionMode {
			get { return GetValue<DevExpress.Xpf.Charts.ConjunctionTypes>(DevExpress.Xpf.Charts.Series.DataFiltersConjunctionModeProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.DataFiltersConjunctionModeProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "DataSource")]
		public object DataSource {
			// DataSource is typed as object, so the compiler accepts any value here. Any
			// validation of the data source has to happen outside this wrapper.
			get { return GetValue<object>(DevExpress.Xpf.Charts.Series.DataSourceProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.DataSourceProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "DisplayName")]
		public string DisplayName {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.DisplayNameProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.DisplayNameProperty, value); }
		}
		/// <summary>
		/// FilterCriteria and FilterString below use separate dependency properties. This class
		/// does not convert between them, and FilterCriteria alone is hidden from property grids.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "FilterCriteria")]
		public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria {
			get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(DevExpress.Xpf.Charts.Series.FilterCriteriaProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.FilterCriteriaProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "FilterString")]
		public string FilterString {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.FilterStringProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.FilterStringProperty, value); }
		}
		/// <summary>
		/// Label wraps the Label dependency property. ActualLabel at the end of the class wraps a
		/// different one, ActualLabelProperty, with the same SeriesLabel type.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "Label")]
		public DevExpress.Xpf.Charts.SeriesLabel Label {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesLabel>(DevExpress.Xpf.Charts.Series.LabelProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LabelProperty, value); }
		}
		/// <summary>
		/// LabelsVisibility is a bool, not a Visibility enum, so the only values are true and
		/// false.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "LabelsVisibility")]
		public bool LabelsVisibility {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.Series.LabelsVisibilityProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LabelsVisibilityProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "Legend")]
		public object Legend {
			get { return GetValue<object>(DevExpress.Xpf.Charts.Series.LegendProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LegendProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "LegendMarkerTemplate")]
		public System.Windows.DataTemplate LegendMarkerTemplate {
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.Series.LegendMarkerTemplateProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LegendMarkerTemplateProperty, value); }
		}
		/// <summary>
		/// Passing false to Obsolete makes any use of LegendPointOptions a compiler warning rather
		/// than an error, so code that still uses it keeps building. The message points to
		/// LegendTextPattern, which is wrapped as its own property below.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The Series.LegendPointOptions property is obsolete now. Use the Series.LegendTextPattern property instead.", false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "LegendPointOptions")]
		public DevExpress.Xpf.Charts.PointOptions LegendPointOptions {
			get { return GetValue<DevExpress.Xpf.Charts.PointOptions>(DevExpress.Xpf.Charts.Series.LegendPointOptionsProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LegendPointOptionsProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "LegendTextPattern")]
		public string LegendTextPattern {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.LegendTextPatternProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.LegendTextPatternProperty, value); }
		}
		/// <summary>
		/// As with LegendPointOptions, use of PointOptions only produces a warning. The replacement
		/// the message names lives on SeriesLabel, which is reached through the Label property.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The Series.PointOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "PointOptions")]
		public DevExpress.Xpf.Charts.PointOptions PointOptions {
			get { return GetValue<DevExpress.Xpf.Charts.PointOptions>(DevExpress.Xpf.Charts.Series.PointOptionsProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.PointOptionsProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ShowInLegend")]
		public bool ShowInLegend {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.Series.ShowInLegendProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ShowInLegendProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipEnabled")]
		public bool? ToolTipEnabled {
			get { return GetValue<bool?>(DevExpress.Xpf.Charts.Series.ToolTipEnabledProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipEnabledProperty, value); }
		}
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipHint")]
		public object ToolTipHint {
			get { return GetValue<object>(DevExpress.Xpf.Charts.Series.ToolTipHintProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipHintProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipHintDataMember")]
		public string ToolTipHintDataMember {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ToolTipHintDataMemberProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipHintDataMemberProperty, value); }
		}
		/// <summary>
		/// The point pattern and point template are separate dependency properties. Setting one
		/// through these wrappers leaves the other untouched.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipPointPattern")]
		public string ToolTipPointPattern {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ToolTipPointPatternProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipPointPatternProperty, value); }
		}
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipPointTemplate")]
		public System.Windows.DataTemplate ToolTipPointTemplate {
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.Series.ToolTipPointTemplateProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipPointTemplateProperty, value); }
		}
		/// <summary>
		/// The series-level pattern and template follow the same pairing as the point-level ones
		/// above, each with its own dependency property.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipSeriesPattern")]
		public string ToolTipSeriesPattern {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ToolTipSeriesPatternProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipSeriesPatternProperty, value); }
		}
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ToolTipSeriesTemplate")]
		public System.Windows.DataTemplate ToolTipSeriesTemplate {
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.Series.ToolTipSeriesTemplateProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ToolTipSeriesTemplateProperty, value); }
		}
		/// <summary>
		/// TopNOptions is typed as the base class TopNOptionsBase, so any derived options object
		/// fits.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "TopNOptions")]
		public DevExpress.Xpf.Charts.TopNOptionsBase TopNOptions {
			get { return GetValue<DevExpress.Xpf.Charts.TopNOptionsBase>(DevExpress.Xpf.Charts.Series.TopNOptionsProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.TopNOptionsProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ValueDataMember")]
		public string ValueDataMember {
			get { return GetValue<string>(DevExpress.Xpf.Charts.Series.ValueDataMemberProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ValueDataMemberProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ValueScaleType")]
		public DevExpress.Xpf.Charts.ScaleType ValueScaleType {
			get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series.ValueScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ValueScaleTypeProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "Visible")]
		public bool Visible {
			get { return GetValue<bool>(DevExpress.Xpf.Charts.Series.VisibleProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.VisibleProperty, value); }
		}
		/// <summary>
		/// ActualLabel is hidden from property grids, but it has a public setter like every other
		/// wrapper here.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "ActualLabel")]
		public DevExpress.Xpf.Charts.SeriesLabel ActualLabel {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesLabel>(DevExpress.Xpf.Charts.Series.ActualLabelProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.ActualLabelProperty, value); }
		}
		/// <summary>
		/// DataFilters is hidden from both IntelliSense and property grids. Its setter takes a
		/// whole DataFilterCollection rather than individual filters.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "DataFilters")]
		public DevExpress.Xpf.Charts.DataFilterCollection DataFilters {
			get { return GetValue<DevExpress.Xpf.Charts.DataFilterCollection>(DevExpress.Xpf.Charts.Series.DataFiltersProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.DataFiltersProperty, value); }
		}
		/// <summary>
		/// Points works the same way as DataFilters, exchanging an entire SeriesPointCollection
		/// through GetValue and SetValue, not single points.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series), "Points")]
		public DevExpress.Xpf.Charts.SeriesPointCollection Points {
			get { return GetValue<DevExpress.Xpf.Charts.SeriesPointCollection>(DevExpress.Xpf.Charts.Series.PointsProperty, typeof(DevExpress.Xpf.Charts.Series)); }
			set { SetValue(DevExpress.Xpf.Charts.Series.PointsProperty, value); }
		}
	}
}
