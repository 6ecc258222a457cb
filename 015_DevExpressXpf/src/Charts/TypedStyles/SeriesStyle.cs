/*
 * Exposes the settings of a chart Series as strongly typed properties of a style object, so markup
 * can configure series through ordinary property syntax. GetTargetType names Series as the type
 * the style applies to. Each Series setting appears as a pair of members. The first is a typed
 * property that reads through GetValue, passing the Series dependency property and typeof(Series),
 * and writes through SetValue. The second is a MarkupExtension property ending in _Source that
 * reads through GetSource_ and writes through SetSource for the same dependency property. The
 * class holds no state of its own: every read and write goes through inherited ChartElementStyle
 * members, keyed by static dependency property fields declared on Series.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// The class declares no fields, so all storage sits behind the inherited GetValue, SetValue,
	/// GetSource_ and SetSource calls. A new Series setting is added by copying one pair and
	/// pointing both of its members at the same Series dependency property field.
	/// </summary>
	public class SeriesStyle : ChartElementStyle {
		/// <summary>
		/// The returned type should stay consistent with this class. Series declares every
		/// dependency property field used here, and typeof(Series) is also the owner type passed to
		/// each GetValue call below.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Series);
		}
		/// <summary>
		/// Category from System.ComponentModel places the member in a property-grid group.
		/// DXTypedStyleDescription receives Series and a member name as a string, and in every pair
		/// here that string equals the typed property's own name. A rename therefore leaves the
		/// string out of step unless the string is edited too.
		/// </summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(Series), "AnimationAutoStartMode")]
		public AnimationAutoStartMode AnimationAutoStartMode {
			// GetValue takes a type argument, the dependency property and the owner type. Here the
			// type argument is the property's declared type, AnimationAutoStartMode, and each
			// getter below follows the same rule for its own type.
			get { return GetValue<AnimationAutoStartMode>(Series.AnimationAutoStartModeProperty, typeof(Series)); }
			// The setter passes the value with the same dependency property the getter reads, so
			// both accessors address one Series setting.
			set { SetValue(Series.AnimationAutoStartModeProperty, value); }
		}
		/// <summary>
		/// The _Source twin carries its typed partner's attributes unchanged. It accepts the
		/// setting as a MarkupExtension, such as a binding or resource lookup written in XAML, in
		/// place of a literal value.
		/// </summary>
		[Category("Animation"), DXTypedStyleDescription(typeof(Series), "AnimationAutoStartMode")]
		public MarkupExtension AnimationAutoStartMode_Source {
			// GetSource_ is keyed by the dependency property alone; unlike GetValue, it receives
			// no type argument and no owner type.
			get { return GetSource_(Series.AnimationAutoStartModeProperty); }
			// Both members of a pair hand the same dependency property key to the base class, so
			// the typed value and the _Source extension are two ways of specifying one Series
			// setting.
			set { SetSource(Series.AnimationAutoStartModeProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ArgumentDataMember")]
		public string ArgumentDataMember {
			// Like the other DataMember properties here, this is a plain string. The accessor
			// passes it along as given and checks nothing against any data source.
			get { return GetValue<string>(Series.ArgumentDataMemberProperty, typeof(Series)); }
			set { SetValue(Series.ArgumentDataMemberProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ArgumentDataMember")]
		public MarkupExtension ArgumentDataMember_Source {
			get { return GetSource_(Series.ArgumentDataMemberProperty); }
			set { SetSource(Series.ArgumentDataMemberProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ArgumentScaleType")]
		public ScaleType ArgumentScaleType {
			// ArgumentScaleType and ValueScaleType share the ScaleType enum, but they map to
			// separate Series dependency properties and are styled independently.
			get { return GetValue<ScaleType>(Series.ArgumentScaleTypeProperty, typeof(Series)); }
			set { SetValue(Series.ArgumentScaleTypeProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ArgumentScaleType")]
		public MarkupExtension ArgumentScaleType_Source {
			get { return GetSource_(Series.ArgumentScaleTypeProperty); }
			set { SetSource(Series.ArgumentScaleTypeProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "CheckableInLegend")]
		public bool CheckableInLegend {
			// CheckableInLegend and CheckedInLegend are separate bool settings with separate keys,
			// and this class does nothing to relate one to the other.
			get { return GetValue<bool>(Series.CheckableInLegendProperty, typeof(Series)); }
			set { SetValue(Series.CheckableInLegendProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "CheckableInLegend")]
		public MarkupExtension CheckableInLegend_Source {
			get { return GetSource_(Series.CheckableInLegendProperty); }
			set { SetSource(Series.CheckableInLegendProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "CheckedInLegend")]
		public bool CheckedInLegend {
			get { return GetValue<bool>(Series.CheckedInLegendProperty, typeof(Series)); }
			set { SetValue(Series.CheckedInLegendProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "CheckedInLegend")]
		public MarkupExtension CheckedInLegend_Source {
			get { return GetSource_(Series.CheckedInLegendProperty); }
			set { SetSource(Series.CheckedInLegendProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ColorDataMember")]
		public string ColorDataMember {
			// ColorDataMember and Colorizer are distinct dependency properties, and each is stored
			// on its own.
			get { return GetValue<string>(Series.ColorDataMemberProperty, typeof(Series)); }
			set { SetValue(Series.ColorDataMemberProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ColorDataMember")]
		public MarkupExtension ColorDataMember_Source {
			get { return GetSource_(Series.ColorDataMemberProperty); }
			set { SetSource(Series.ColorDataMemberProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(Series), "Colorizer")]
		public ChartColorizerBase Colorizer {
			// The accessor passes along the ChartColorizerBase reference it receives and creates
			// no instance of its own.
			get { return GetValue<ChartColorizerBase>(Series.ColorizerProperty, typeof(Series)); }
			set { SetValue(Series.ColorizerProperty, value); }
		}
		[Category("Appearance"), DXTypedStyleDescription(typeof(Series), "Colorizer")]
		public MarkupExtension Colorizer_Source {
			get { return GetSource_(Series.ColorizerProperty); }
			set { SetSource(Series.ColorizerProperty, value); }
		}
		/// <summary>
		/// EditorBrowsable(Never) hides the member from IntelliSense and Browsable(false) hides it
		/// from property grids. The member stays public, so code and markup can still set it.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "DataFiltersConjunctionMode")]
		public ConjunctionTypes DataFiltersConjunctionMode {
			get { return GetValue<ConjunctionTypes>(Series.DataFiltersConjunctionModeProperty, typeof(Series)); }
			set { SetValue(Series.DataFiltersConjunctionModeProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "DataFiltersConjunctionMode")]
		public MarkupExtension DataFiltersConjunctionMode_Source {
			get { return GetSource_(Series.DataFiltersConjunctionModeProperty); }
			set { SetSource(Series.DataFiltersConjunctionModeProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "DataSource")]
		public object DataSource {
			// DataSource uses object as its type argument, so this getter imposes no narrower type
			// on whatever is stored.
			get { return GetValue<object>(Series.DataSourceProperty, typeof(Series)); }
			set { SetValue(Series.DataSourceProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "DataSource")]
		public MarkupExtension DataSource_Source {
			get { return GetSource_(Series.DataSourceProperty); }
			set { SetSource(Series.DataSourceProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "DisplayName")]
		public string DisplayName {
			// DisplayName is a string setting under the Presentation category, wired like every
			// other pair.
			get { return GetValue<string>(Series.DisplayNameProperty, typeof(Series)); }
			set { SetValue(Series.DisplayNameProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "DisplayName")]
		public MarkupExtension DisplayName_Source {
			get { return GetSource_(Series.DisplayNameProperty); }
			set { SetSource(Series.DisplayNameProperty, value); }
		}
		/// <summary>
		/// FilterCriteria and FilterString map to two distinct dependency properties. The style
		/// keeps both and does nothing here to convert one into the other.
		/// </summary>
		[Category("Data"), Browsable(false), DXTypedStyleDescription(typeof(Series), "FilterCriteria")]
		public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria {
			// The fully qualified CriteriaOperator type serves as the type argument, matching the
			// property's declared type.
			get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(Series.FilterCriteriaProperty, typeof(Series)); }
			set { SetValue(Series.FilterCriteriaProperty, value); }
		}
		[Category("Data"), Browsable(false), DXTypedStyleDescription(typeof(Series), "FilterCriteria")]
		public MarkupExtension FilterCriteria_Source {
			get { return GetSource_(Series.FilterCriteriaProperty); }
			set { SetSource(Series.FilterCriteriaProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "FilterString")]
		public string FilterString {
			get { return GetValue<string>(Series.FilterStringProperty, typeof(Series)); }
			set { SetValue(Series.FilterStringProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "FilterString")]
		public MarkupExtension FilterString_Source {
			get { return GetSource_(Series.FilterStringProperty); }
			set { SetSource(Series.FilterStringProperty, value); }
		}
		[Category("Elements"), DXTypedStyleDescription(typeof(Series), "Label")]
		public SeriesLabel Label {
			// Label holds a SeriesLabel object reference, which the setter hands as is to
			// SetValue.
			get { return GetValue<SeriesLabel>(Series.LabelProperty, typeof(Series)); }
			set { SetValue(Series.LabelProperty, value); }
		}
		[Category("Elements"), DXTypedStyleDescription(typeof(Series), "Label")]
		public MarkupExtension Label_Source {
			get { return GetSource_(Series.LabelProperty); }
			set { SetSource(Series.LabelProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "LabelsVisibility")]
		public bool LabelsVisibility {
			// Despite its name, LabelsVisibility is typed as bool, so true and false are the only
			// values the typed member can carry.
			get { return GetValue<bool>(Series.LabelsVisibilityProperty, typeof(Series)); }
			set { SetValue(Series.LabelsVisibilityProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "LabelsVisibility")]
		public MarkupExtension LabelsVisibility_Source {
			get { return GetSource_(Series.LabelsVisibilityProperty); }
			set { SetSource(Series.LabelsVisibilityProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "Legend")]
		public object Legend {
			// Legend is typed as object, like DataSource and ToolTipHint, so the typed member
			// accepts any value.
			get { return GetValue<object>(Series.LegendProperty, typeof(Series)); }
			set { SetValue(Series.LegendProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "Legend")]
		public MarkupExtension Legend_Source {
			get { return GetSource_(Series.LegendProperty); }
			set { SetSource(Series.LegendProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "LegendMarkerTemplate")]
		public DataTemplate LegendMarkerTemplate {
			// LegendMarkerTemplate takes a DataTemplate. As with the other template settings here,
			// the accessor only forwards the reference.
			get { return GetValue<DataTemplate>(Series.LegendMarkerTemplateProperty, typeof(Series)); }
			set { SetValue(Series.LegendMarkerTemplateProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "LegendMarkerTemplate")]
		public MarkupExtension LegendMarkerTemplate_Source {
			get { return GetSource_(Series.LegendMarkerTemplateProperty); }
			set { SetSource(Series.LegendMarkerTemplateProperty, value); }
		}
		/// <summary>
		/// Obsolete makes the compiler warn at each use of this member and names LegendTextPattern
		/// as the replacement. The accessors still route to Series.LegendPointOptionsProperty like
		/// any other pair.
		/// </summary>
		[Obsolete("The Series.LegendPointOptions property is obsolete now. Use the Series.LegendTextPattern property instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "LegendPointOptions")]
		public PointOptions LegendPointOptions {
			get { return GetValue<PointOptions>(Series.LegendPointOptionsProperty, typeof(Series)); }
			set { SetValue(Series.LegendPointOptionsProperty, value); }
		}
		/// <summary>
		/// The _Source twin repeats the Obsolete attribute, so both ways of setting the old option
		/// produce the warning.
		/// </summary>
		[Obsolete("The Series.LegendPointOptions property is obsolete now. Use the Series.LegendTextPattern property instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "LegendPointOptions")]
		public MarkupExtension LegendPointOptions_Source {
			get { return GetSource_(Series.LegendPointOptionsProperty); }
			set { SetSource(Series.LegendPointOptionsProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "LegendTextPattern")]
		public string LegendTextPattern {
			get { return GetValue<string>(Series.LegendTextPatternProperty, typeof(Series)); }
			set { SetValue(Series.LegendTextPatternProperty, value); }
		}
		[Category("Presentation"), DXTypedStyleDescription(typeof(Series), "LegendTextPattern")]
		public MarkupExtension LegendTextPattern_Source {
			get { return GetSource_(Series.LegendTextPatternProperty); }
			set { SetSource(Series.LegendTextPatternProperty, value); }
		}
		[Obsolete("The Series.PointOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "PointOptions")]
		public PointOptions PointOptions {
			// This member follows the same pattern as LegendPointOptions: it is obsolete, hidden
			// from editors and points to SeriesLabel.TextPattern, yet it is still wired to its own
			// Series dependency property.
			get { return GetValue<PointOptions>(Series.PointOptionsProperty, typeof(Series)); }
			set { SetValue(Series.PointOptionsProperty, value); }
		}
		[Obsolete("The Series.PointOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(Series), "PointOptions")]
		public MarkupExtension PointOptions_Source {
			get { return GetSource_(Series.PointOptionsProperty); }
			set { SetSource(Series.PointOptionsProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ShowInLegend")]
		public bool ShowInLegend {
			// ShowInLegend is a separate setting from CheckableInLegend and CheckedInLegend, with
			// its own key.
			get { return GetValue<bool>(Series.ShowInLegendProperty, typeof(Series)); }
			set { SetValue(Series.ShowInLegendProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ShowInLegend")]
		public MarkupExtension ShowInLegend_Source {
			get { return GetSource_(Series.ShowInLegendProperty); }
			set { SetSource(Series.ShowInLegendProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ToolTipEnabled")]
		public bool? ToolTipEnabled {
			// bool? is the only nullable type argument in this class, so null is a value the typed
			// member can carry beside true and false. The getter returns that null without
			// converting it to bool.
			get { return GetValue<bool?>(Series.ToolTipEnabledProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipEnabledProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ToolTipEnabled")]
		public MarkupExtension ToolTipEnabled_Source {
			get { return GetSource_(Series.ToolTipEnabledProperty); }
			set { SetSource(Series.ToolTipEnabledProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipHint")]
		public object ToolTipHint {
			// ToolTipHint is typed as object, while ToolTipHintDataMember is a string in the Data
			// category. They are distinct dependency properties that the style sets independently.
			get { return GetValue<object>(Series.ToolTipHintProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipHintProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipHint")]
		public MarkupExtension ToolTipHint_Source {
			get { return GetSource_(Series.ToolTipHintProperty); }
			set { SetSource(Series.ToolTipHintProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ToolTipHintDataMember")]
		public string ToolTipHintDataMember {
			get { return GetValue<string>(Series.ToolTipHintDataMemberProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipHintDataMemberProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ToolTipHintDataMember")]
		public MarkupExtension ToolTipHintDataMember_Source {
			get { return GetSource_(Series.ToolTipHintDataMemberProperty); }
			set { SetSource(Series.ToolTipHintDataMemberProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipPointPattern")]
		public string ToolTipPointPattern {
			// The tooltip pattern and template members sit under Common, while ToolTipEnabled sits
			// under Behavior. Category affects only property-grid grouping, not how the value is
			// passed to the base class.
			get { return GetValue<string>(Series.ToolTipPointPatternProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipPointPatternProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipPointPattern")]
		public MarkupExtension ToolTipPointPattern_Source {
			get { return GetSource_(Series.ToolTipPointPatternProperty); }
			set { SetSource(Series.ToolTipPointPatternProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipPointTemplate")]
		public DataTemplate ToolTipPointTemplate {
			// Point and series tooltips each have a string pattern and a DataTemplate, and these
			// are four separate keys.
			get { return GetValue<DataTemplate>(Series.ToolTipPointTemplateProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipPointTemplateProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipPointTemplate")]
		public MarkupExtension ToolTipPointTemplate_Source {
			get { return GetSource_(Series.ToolTipPointTemplateProperty); }
			set { SetSource(Series.ToolTipPointTemplateProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipSeriesPattern")]
		public string ToolTipSeriesPattern {
			get { return GetValue<string>(Series.ToolTipSeriesPatternProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipSeriesPatternProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipSeriesPattern")]
		public MarkupExtension ToolTipSeriesPattern_Source {
			get { return GetSource_(Series.ToolTipSeriesPatternProperty); }
			set { SetSource(Series.ToolTipSeriesPatternProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipSeriesTemplate")]
		public DataTemplate ToolTipSeriesTemplate {
			get { return GetValue<DataTemplate>(Series.ToolTipSeriesTemplateProperty, typeof(Series)); }
			set { SetValue(Series.ToolTipSeriesTemplateProperty, value); }
		}
		[Category("Common"), DXTypedStyleDescription(typeof(Series), "ToolTipSeriesTemplate")]
		public MarkupExtension ToolTipSeriesTemplate_Source {
			get { return GetSource_(Series.ToolTipSeriesTemplateProperty); }
			set { SetSource(Series.ToolTipSeriesTemplateProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "TopNOptions")]
		public TopNOptionsBase TopNOptions {
			// TopNOptions is typed as the base class TopNOptionsBase, so any derived options
			// object fits this member.
			get { return GetValue<TopNOptionsBase>(Series.TopNOptionsProperty, typeof(Series)); }
			set { SetValue(Series.TopNOptionsProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "TopNOptions")]
		public MarkupExtension TopNOptions_Source {
			get { return GetSource_(Series.TopNOptionsProperty); }
			set { SetSource(Series.TopNOptionsProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ValueDataMember")]
		public string ValueDataMember {
			// ValueDataMember pairs with ArgumentDataMember, and each is a separate string
			// setting.
			get { return GetValue<string>(Series.ValueDataMemberProperty, typeof(Series)); }
			set { SetValue(Series.ValueDataMemberProperty, value); }
		}
		[Category("Data"), DXTypedStyleDescription(typeof(Series), "ValueDataMember")]
		public MarkupExtension ValueDataMember_Source {
			get { return GetSource_(Series.ValueDataMemberProperty); }
			set { SetSource(Series.ValueDataMemberProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ValueScaleType")]
		public ScaleType ValueScaleType {
			get { return GetValue<ScaleType>(Series.ValueScaleTypeProperty, typeof(Series)); }
			set { SetValue(Series.ValueScaleTypeProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "ValueScaleType")]
		public MarkupExtension ValueScaleType_Source {
			get { return GetSource_(Series.ValueScaleTypeProperty); }
			set { SetSource(Series.ValueScaleTypeProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "Visible")]
		public bool Visible {
			// Visible closes the list. The pairs run in alphabetical order of the Series property
			// name, from AnimationAutoStartMode to Visible, and placing a new pair by name keeps
			// that order.
			get { return GetValue<bool>(Series.VisibleProperty, typeof(Series)); }
			set { SetValue(Series.VisibleProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(Series), "Visible")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(Series.VisibleProperty); }
			set { SetSource(Series.VisibleProperty, value); }
		}
	}
}
