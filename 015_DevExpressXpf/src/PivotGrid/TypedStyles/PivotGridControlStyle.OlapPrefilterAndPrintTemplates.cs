/*
 * Exposes PivotGridControl dependency properties as ordinary properties of a ControlStyle, so a
 * style can set them by name. They cover OLAP data settings, the prefilter, conditional-format
 * presets, print brushes, print options and print templates. Most keys appear twice. A typed
 * member reads through GetValue<T>, passing the dependency property field and
 * typeof(PivotGridControl), and writes through SetValue. A MarkupExtension-typed twin with the
 * _Source suffix goes through GetSource_ and SetSource with the same field. This part declares no
 * fields: every accessor forwards to the inherited helpers, keyed only by the static dependency
 * property field.
 */
using System.ComponentModel;
using DevExpress.Xpf.Core.Design;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.Serialization;
using DevExpress.Xpf.Core;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
#region Suppressed Warnings
#pragma warning disable 649
#pragma warning disable 1591
#pragma warning disable 114
#pragma warning disable 108
#endregion
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
        public partial class PivotGridControlStyle : ControlStyle {
        /// <summary>
        /// The _Source form takes a MarkupExtension, the WPF base type behind XAML constructs such
        /// as {Binding} and {StaticResource}. The setter passes it with
        /// MergeColumnFieldValuesProperty to SetSource, and the getter returns whatever GetSource_
        /// yields for that key. Every description string in this file is the dependency property
        /// field's name without its Property suffix. The compiler does not check that string
        /// against the field, so a rename must change both by hand.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"MergeColumnFieldValues")]
        [Category("Print Options")]
        public MarkupExtension MergeColumnFieldValues_Source { get { return GetSource_(PivotGridControl.MergeColumnFieldValuesProperty); } set { SetSource(PivotGridControl.MergeColumnFieldValuesProperty, value); } }
        /// <summary>
        /// Row counterpart of the member above, keyed by MergeRowFieldValuesProperty. Both carry
        /// the Print Options category, so a property browser that honors CategoryAttribute lists
        /// them together.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"MergeRowFieldValues")]
        [Category("Print Options")]
        public MarkupExtension MergeRowFieldValues_Source { get { return GetSource_(PivotGridControl.MergeRowFieldValuesProperty); } set { SetSource(PivotGridControl.MergeRowFieldValuesProperty, value); } }
        /// <summary>
        /// Uses the same key as MergeRowFieldValues_Source. The getter asks GetValue&lt;bool&gt;
        /// for the value and passes typeof(PivotGridControl) along, and the setter hands the bool
        /// to SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"MergeRowFieldValues")]
        [Category("Print Options")]
        public bool MergeRowFieldValues { get { return GetValue<bool>(PivotGridControl.MergeRowFieldValuesProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.MergeRowFieldValuesProperty, value); } }
        /// <summary>
        /// The Behavior Options category only affects grouping in tools that read
        /// CategoryAttribute; none of the accessors refer to it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"MRUFilterListCount")]
        [Category("Behavior Options")]
        public MarkupExtension MRUFilterListCount_Source { get { return GetSource_(PivotGridControl.MRUFilterListCountProperty); } set { SetSource(PivotGridControl.MRUFilterListCountProperty, value); } }
        /// <summary>
        /// No range check happens here, so 0 or -1 reaches SetValue exactly as written. Any limit
        /// on the count is not decided in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"MRUFilterListCount")]
        [Category("Behavior Options")]
        public int MRUFilterListCount { get { return GetValue<int>(PivotGridControl.MRUFilterListCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.MRUFilterListCountProperty, value); } }
        /// <summary>
        /// Lets the OLAP connection string come from a markup extension, for example a resource
        /// lookup, instead of a literal written into the style.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapConnectionString")]
        [Category("Data")]
        public MarkupExtension OlapConnectionString_Source { get { return GetSource_(PivotGridControl.OlapConnectionStringProperty); } set { SetSource(PivotGridControl.OlapConnectionStringProperty, value); } }
        /// <summary>
        /// Null and empty strings are forwarded to SetValue without inspection. The getter returns
        /// whatever GetValue&lt;string&gt; yields, with no trimming or parsing.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapConnectionString")]
        [Category("Data")]
        public string OlapConnectionString { get { return GetValue<string>(PivotGridControl.OlapConnectionStringProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapConnectionStringProperty, value); } }
        /// <summary>
        /// The typed member comes before its _Source twin here, unlike the pairs above. Declaration
        /// order inside a C# class has no effect, so a pair may be kept in either order.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapDataProvider")]
        [Category("Data")]
        public OlapDataProvider OlapDataProvider { get { return GetValue<OlapDataProvider>(PivotGridControl.OlapDataProviderProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapDataProviderProperty, value); } }
        /// <summary>
        /// Keyed by OlapDataProviderProperty, the same field the typed OlapDataProvider member
        /// uses. Setting one and reading the other therefore goes through the same dependency
        /// property key.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapDataProvider")]
        [Category("Data")]
        public MarkupExtension OlapDataProvider_Source { get { return GetSource_(PivotGridControl.OlapDataProviderProperty); } set { SetSource(PivotGridControl.OlapDataProviderProperty, value); } }
        /// <summary>
        /// The value is read through GetValue&lt;PivotDefaultMemberFields&gt; and stored through
        /// SetValue without being examined.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapDefaultMemberFields")]
        [Category("Data")]
        public PivotDefaultMemberFields OlapDefaultMemberFields { get { return GetValue<PivotDefaultMemberFields>(PivotGridControl.OlapDefaultMemberFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapDefaultMemberFieldsProperty, value); } }
        /// <summary>
        /// Markup-extension form for the default member fields. It sits in the Data category like
        /// the other OLAP members.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapDefaultMemberFields")]
        [Category("Data")]
        public MarkupExtension OlapDefaultMemberFields_Source { get { return GetSource_(PivotGridControl.OlapDefaultMemberFieldsProperty); } set { SetSource(PivotGridControl.OlapDefaultMemberFieldsProperty, value); } }
        /// <summary>
        /// Lets a binding or resource supply the OLAP unique-name filtering switch instead of a
        /// fixed true or false.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapFilterByUniqueName")]
        [Category("Data")]
        public MarkupExtension OlapFilterByUniqueName_Source { get { return GetSource_(PivotGridControl.OlapFilterByUniqueNameProperty); } set { SetSource(PivotGridControl.OlapFilterByUniqueNameProperty, value); } }
        /// <summary>
        /// A plain bool over OlapFilterByUniqueNameProperty; the setter does nothing besides
        /// calling SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapFilterByUniqueName")]
        [Category("Data")]
        public bool OlapFilterByUniqueName { get { return GetValue<bool>(PivotGridControl.OlapFilterByUniqueNameProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapFilterByUniqueNameProperty, value); } }
        /// <summary>
        /// Lets a markup extension supply the modification check interval instead of a fixed
        /// number.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapModificationCheckInterval")]
        [Category("Data")]
        public MarkupExtension OlapModificationCheckInterval_Source { get { return GetSource_(PivotGridControl.OlapModificationCheckIntervalProperty); } set { SetSource(PivotGridControl.OlapModificationCheckIntervalProperty, value); } }
        /// <summary>
        /// No unit or bounds are applied here. An interval of 0 or a negative number goes to
        /// SetValue as written, and what it means is not decided in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapModificationCheckInterval")]
        [Category("Data")]
        public int OlapModificationCheckInterval { get { return GetValue<int>(PivotGridControl.OlapModificationCheckIntervalProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapModificationCheckIntervalProperty, value); } }
        /// <summary>
        /// Source form of the drill-down column switch, keyed by
        /// OlapServerDefinedDrillDownColumnsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapServerDefinedDrillDownColumns")]
        [Category("Data")]
        public MarkupExtension OlapServerDefinedDrillDownColumns_Source { get { return GetSource_(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty); } set { SetSource(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty, value); } }
        /// <summary>
        /// Boolean pass-through: it reads through GetValue&lt;bool&gt; and writes through SetValue,
        /// like the other OLAP switches.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapServerDefinedDrillDownColumns")]
        [Category("Data")]
        public bool OlapServerDefinedDrillDownColumns { get { return GetValue<bool>(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapServerDefinedDrillDownColumnsProperty, value); } }
        /// <summary>
        /// Markup-extension form of the metadata-based sort switch; it is the last OLAP-specific
        /// key in this part.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapSortUsingDiscoverXmlMetadata")]
        [Category("Data")]
        public MarkupExtension OlapSortUsingDiscoverXmlMetadata_Source { get { return GetSource_(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty); } set { SetSource(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty, value); } }
        /// <summary>
        /// Typed bool over OlapSortUsingDiscoverXmlMetadataProperty, with the same accessor shape
        /// as the switch above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"OlapSortUsingDiscoverXmlMetadata")]
        [Category("Data")]
        public bool OlapSortUsingDiscoverXmlMetadata { get { return GetValue<bool>(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.OlapSortUsingDiscoverXmlMetadataProperty, value); } }
        /// <summary>
        /// Four Predefined*Formats keys follow, all in the Conditional Formatting category and all
        /// of type FormatInfoCollection. The type is spelled out with its namespace because the
        /// using directive for DevExpress.Xpf.Core does not bring in its ConditionalFormatting
        /// sub-namespace.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedColorScaleFormats")]
        [Category("Conditional Formatting")]
        public MarkupExtension PredefinedColorScaleFormats_Source { get { return GetSource_(PivotGridControl.PredefinedColorScaleFormatsProperty); } set { SetSource(PivotGridControl.PredefinedColorScaleFormatsProperty, value); } }
        /// <summary>
        /// The setter hands the whole collection object to SetValue. Adding to or removing from a
        /// collection obtained through the getter never calls SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedColorScaleFormats")]
        [Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedColorScaleFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(PivotGridControl.PredefinedColorScaleFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedColorScaleFormatsProperty, value); } }
        /// <summary>
        /// Source form for the data bar presets, keyed separately from the color scale presets
        /// above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedDataBarFormats")]
        [Category("Conditional Formatting")]
        public MarkupExtension PredefinedDataBarFormats_Source { get { return GetSource_(PivotGridControl.PredefinedDataBarFormatsProperty); } set { SetSource(PivotGridControl.PredefinedDataBarFormatsProperty, value); } }
        /// <summary>
        /// Typed collection member over PredefinedDataBarFormatsProperty; it replaces the
        /// collection as a whole and never merges items into it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedDataBarFormats")]
        [Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedDataBarFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(PivotGridControl.PredefinedDataBarFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedDataBarFormatsProperty, value); } }
        /// <summary>
        /// Keyed by PredefinedFormatsProperty, a field separate from the color scale, data bar and
        /// icon set keys. Setting this leaves those three untouched.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedFormats")]
        [Category("Conditional Formatting")]
        public MarkupExtension PredefinedFormats_Source { get { return GetSource_(PivotGridControl.PredefinedFormatsProperty); } set { SetSource(PivotGridControl.PredefinedFormatsProperty, value); } }
        /// <summary>
        /// Typed access to the general preset collection. A null assignment is passed to SetValue
        /// like any other value.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedFormats")]
        [Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(PivotGridControl.PredefinedFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedFormatsProperty, value); } }
        /// <summary>
        /// Source form for the icon set presets, the last conditional-formatting key in this part.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedIconSetFormats")]
        [Category("Conditional Formatting")]
        public MarkupExtension PredefinedIconSetFormats_Source { get { return GetSource_(PivotGridControl.PredefinedIconSetFormatsProperty); } set { SetSource(PivotGridControl.PredefinedIconSetFormatsProperty, value); } }
        /// <summary>
        /// Typed icon set preset collection, handled the same way as the other three
        /// FormatInfoCollection members.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PredefinedIconSetFormats")]
        [Category("Conditional Formatting")]
        public DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection PredefinedIconSetFormats { get { return GetValue<DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection>(PivotGridControl.PredefinedIconSetFormatsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PredefinedIconSetFormatsProperty, value); } }
        /// <summary>
        /// Browsable(false) hides this member from property browsers that honor BrowsableAttribute.
        /// Code and XAML can still set it, because the attribute does not change accessibility.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrefilterCriteria")]
        [Category("Data")]
        [Browsable(false)]
        public MarkupExtension PrefilterCriteria_Source { get { return GetSource_(PivotGridControl.PrefilterCriteriaProperty); } set { SetSource(PivotGridControl.PrefilterCriteriaProperty, value); } }
        /// <summary>
        /// CriteriaOperator comes from DevExpress.Data.Filtering and is written with its full name
        /// because that namespace is not imported. This member and PrefilterString use different
        /// dependency property fields, and nothing in this class keeps the two in step.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrefilterCriteria")]
        [Category("Data")]
        [Browsable(false)]
        public DevExpress.Data.Filtering.CriteriaOperator PrefilterCriteria { get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(PivotGridControl.PrefilterCriteriaProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrefilterCriteriaProperty, value); } }
        /// <summary>
        /// Unlike the CriteriaOperator pair above, the string form has no Browsable(false), so this
        /// is the prefilter entry a property grid shows.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrefilterString")]
        [Category("Data")]
        public MarkupExtension PrefilterString_Source { get { return GetSource_(PivotGridControl.PrefilterStringProperty); } set { SetSource(PivotGridControl.PrefilterStringProperty, value); } }
        /// <summary>
        /// The filter text is passed to SetValue as a plain string; nothing here parses or
        /// validates it.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrefilterString")]
        [Category("Data")]
        public string PrefilterString { get { return GetValue<string>(PivotGridControl.PrefilterStringProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrefilterStringProperty, value); } }
        /// <summary>
        /// The print brushes share the Brushes category. Each takes a System.Windows.Media.Brush,
        /// written with its full name because System.Windows.Media is not imported.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellBackground")]
        [Category("Brushes")]
        public MarkupExtension PrintCellBackground_Source { get { return GetSource_(PivotGridControl.PrintCellBackgroundProperty); } set { SetSource(PivotGridControl.PrintCellBackgroundProperty, value); } }
        /// <summary>
        /// Any Brush subclass is accepted, for example a SolidColorBrush or a gradient brush, since
        /// the setter hands the value to SetValue as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellBackground")]
        [Category("Brushes")]
        public System.Windows.Media.Brush PrintCellBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.PrintCellBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellBackgroundProperty, value); } }
        /// <summary>
        /// Source form of the print cell text brush, so a brush resource can be referenced instead
        /// of declared inline.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellForeground")]
        [Category("Brushes")]
        public MarkupExtension PrintCellForeground_Source { get { return GetSource_(PivotGridControl.PrintCellForegroundProperty); } set { SetSource(PivotGridControl.PrintCellForegroundProperty, value); } }
        /// <summary>
        /// Typed foreground brush over PrintCellForegroundProperty; it is independent of the
        /// background key above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellForeground")]
        [Category("Brushes")]
        public System.Windows.Media.Brush PrintCellForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.PrintCellForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellForegroundProperty, value); } }
        /// <summary>
        /// The total-cell brushes use their own keys, so setting PrintCellBackground leaves
        /// PrintCellTotalBackground unchanged in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellTotalBackground")]
        [Category("Brushes")]
        public MarkupExtension PrintCellTotalBackground_Source { get { return GetSource_(PivotGridControl.PrintCellTotalBackgroundProperty); } set { SetSource(PivotGridControl.PrintCellTotalBackgroundProperty, value); } }
        /// <summary>
        /// Typed background brush for total cells over PrintCellTotalBackgroundProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellTotalBackground")]
        [Category("Brushes")]
        public System.Windows.Media.Brush PrintCellTotalBackground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.PrintCellTotalBackgroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellTotalBackgroundProperty, value); } }
        /// <summary>
        /// Source form of the total-cell text brush; it completes the four print brush keys.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellTotalForeground")]
        [Category("Brushes")]
        public MarkupExtension PrintCellTotalForeground_Source { get { return GetSource_(PivotGridControl.PrintCellTotalForegroundProperty); } set { SetSource(PivotGridControl.PrintCellTotalForegroundProperty, value); } }
        /// <summary>
        /// Typed total-cell foreground brush, handled by the same GetValue/SetValue route as the
        /// other brushes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintCellTotalForeground")]
        [Category("Brushes")]
        public System.Windows.Media.Brush PrintCellTotalForeground { get { return GetValue<System.Windows.Media.Brush>(PivotGridControl.PrintCellTotalForegroundProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintCellTotalForegroundProperty, value); } }
        /// <summary>
        /// The Print Options booleans below switch separate header areas: column headers, data
        /// headers and filter headers each have their own key.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintColumnHeaders")]
        [Category("Print Options")]
        public MarkupExtension PrintColumnHeaders_Source { get { return GetSource_(PivotGridControl.PrintColumnHeadersProperty); } set { SetSource(PivotGridControl.PrintColumnHeadersProperty, value); } }
        /// <summary>
        /// Typed bool over PrintColumnHeadersProperty; it does not affect the data or filter header
        /// keys.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintColumnHeaders")]
        [Category("Print Options")]
        public bool PrintColumnHeaders { get { return GetValue<bool>(PivotGridControl.PrintColumnHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintColumnHeadersProperty, value); } }
        /// <summary>
        /// Source form for the data header print switch.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintDataHeaders")]
        [Category("Print Options")]
        public MarkupExtension PrintDataHeaders_Source { get { return GetSource_(PivotGridControl.PrintDataHeadersProperty); } set { SetSource(PivotGridControl.PrintDataHeadersProperty, value); } }
        /// <summary>
        /// Typed bool over PrintDataHeadersProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintDataHeaders")]
        [Category("Print Options")]
        public bool PrintDataHeaders { get { return GetValue<bool>(PivotGridControl.PrintDataHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintDataHeadersProperty, value); } }
        /// <summary>
        /// The Print Templates category holds a DataTemplate pair and a DataTemplateSelector pair
        /// for each of four targets: KPI cells, plain cells, field headers and field values. Each
        /// of these has its own dependency property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellKpiTemplate")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldCellKpiTemplate_Source { get { return GetSource_(PivotGridControl.PrintFieldCellKpiTemplateProperty); } set { SetSource(PivotGridControl.PrintFieldCellKpiTemplateProperty, value); } }
        /// <summary>
        /// Typed DataTemplate for KPI cells in print output. It is stored through SetValue, and the
        /// template itself is not instantiated here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellKpiTemplate")]
        [Category("Print Templates")]
        public System.Windows.DataTemplate PrintFieldCellKpiTemplate { get { return GetValue<System.Windows.DataTemplate>(PivotGridControl.PrintFieldCellKpiTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellKpiTemplateProperty, value); } }
        /// <summary>
        /// A WPF DataTemplateSelector picks a template per item through SelectTemplate. Which of a
        /// template and a selector wins when both are set is not decided in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellKpiTemplateSelector")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldCellKpiTemplateSelector_Source { get { return GetSource_(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty); } set { SetSource(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed selector over PrintFieldCellKpiTemplateSelectorProperty, kept separate from the
        /// plain KPI template key.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellKpiTemplateSelector")]
        [Category("Print Templates")]
        public System.Windows.Controls.DataTemplateSelector PrintFieldCellKpiTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellKpiTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source form of the plain print cell template; a StaticResource or DynamicResource
        /// reference can supply the DataTemplate here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellTemplate")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldCellTemplate_Source { get { return GetSource_(PivotGridControl.PrintFieldCellTemplateProperty); } set { SetSource(PivotGridControl.PrintFieldCellTemplateProperty, value); } }
        /// <summary>
        /// Typed DataTemplate for non-KPI print cells over PrintFieldCellTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellTemplate")]
        [Category("Print Templates")]
        public System.Windows.DataTemplate PrintFieldCellTemplate { get { return GetValue<System.Windows.DataTemplate>(PivotGridControl.PrintFieldCellTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellTemplateProperty, value); } }
        /// <summary>
        /// Source form of the plain cell template selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellTemplateSelector")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldCellTemplateSelector_Source { get { return GetSource_(PivotGridControl.PrintFieldCellTemplateSelectorProperty); } set { SetSource(PivotGridControl.PrintFieldCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed DataTemplateSelector over PrintFieldCellTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldCellTemplateSelector")]
        [Category("Print Templates")]
        public System.Windows.Controls.DataTemplateSelector PrintFieldCellTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(PivotGridControl.PrintFieldCellTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source form of the template for field headers in print output.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldHeaderTemplate")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldHeaderTemplate_Source { get { return GetSource_(PivotGridControl.PrintFieldHeaderTemplateProperty); } set { SetSource(PivotGridControl.PrintFieldHeaderTemplateProperty, value); } }
        /// <summary>
        /// Typed DataTemplate over PrintFieldHeaderTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldHeaderTemplate")]
        [Category("Print Templates")]
        public System.Windows.DataTemplate PrintFieldHeaderTemplate { get { return GetValue<System.Windows.DataTemplate>(PivotGridControl.PrintFieldHeaderTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldHeaderTemplateProperty, value); } }
        /// <summary>
        /// Source form of the field header selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldHeaderTemplateSelector")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldHeaderTemplateSelector_Source { get { return GetSource_(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty); } set { SetSource(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed DataTemplateSelector over PrintFieldHeaderTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldHeaderTemplateSelector")]
        [Category("Print Templates")]
        public System.Windows.Controls.DataTemplateSelector PrintFieldHeaderTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// Source form of the field value template, the last template target in this part.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldValueTemplate")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldValueTemplate_Source { get { return GetSource_(PivotGridControl.PrintFieldValueTemplateProperty); } set { SetSource(PivotGridControl.PrintFieldValueTemplateProperty, value); } }
        /// <summary>
        /// Typed DataTemplate over PrintFieldValueTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldValueTemplate")]
        [Category("Print Templates")]
        public System.Windows.DataTemplate PrintFieldValueTemplate { get { return GetValue<System.Windows.DataTemplate>(PivotGridControl.PrintFieldValueTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldValueTemplateProperty, value); } }
        /// <summary>
        /// Source form of the field value selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldValueTemplateSelector")]
        [Category("Print Templates")]
        public MarkupExtension PrintFieldValueTemplateSelector_Source { get { return GetSource_(PivotGridControl.PrintFieldValueTemplateSelectorProperty); } set { SetSource(PivotGridControl.PrintFieldValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed DataTemplateSelector over PrintFieldValueTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFieldValueTemplateSelector")]
        [Category("Print Templates")]
        public System.Windows.Controls.DataTemplateSelector PrintFieldValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(PivotGridControl.PrintFieldValueTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFieldValueTemplateSelectorProperty, value); } }
        /// <summary>
        /// The filter header print switch returns to the Print Options category after the template
        /// group.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFilterHeaders")]
        [Category("Print Options")]
        public MarkupExtension PrintFilterHeaders_Source { get { return GetSource_(PivotGridControl.PrintFilterHeadersProperty); } set { SetSource(PivotGridControl.PrintFilterHeadersProperty, value); } }
        /// <summary>
        /// Typed bool over PrintFilterHeadersProperty, with the same accessor shape as the column
        /// and data header switches.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintFilterHeaders")]
        [Category("Print Options")]
        public bool PrintFilterHeaders { get { return GetValue<bool>(PivotGridControl.PrintFilterHeadersProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintFilterHeadersProperty, value); } }
        /// <summary>
        /// A bool print option over PrintHeadersOnEveryPageProperty. It reads through
        /// GetValue&lt;bool&gt; and writes through SetValue like the typed members above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl),"PrintHeadersOnEveryPage")]
        [Category("Print Options")]
        public bool PrintHeadersOnEveryPage { get { return GetValue<bool>(PivotGridControl.PrintHeadersOnEveryPageProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.PrintHeadersOnEveryPageProperty, value); } }
        }
}
