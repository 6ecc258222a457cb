/*
 * Defines the shared base for the coordinate-system charts (the BootstrapChart and
 * BootstrapPolarChart controls, per the series description) on top of BootstrapChartBase. Simple
 * options such as series selection mode and treating negatives as zeroes are read and written
 * through keyed property storage, with a default passed on every call. Nested settings objects are
 * created lazily on first access. The series collection, client-side events and CSS class objects
 * come from factory overrides, and typed properties cast the base results back. When the JSON
 * property list is built, axis and series CSS class entries are appended under the base
 * "cssClasses" entry.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Utils;

    /// <summary>
    /// Subclasses must implement CreateSettingsCommonAxis so that SettingsCommonAxisInternal can
    /// build their own common-axis settings type.
    /// </summary>
    public abstract class BootstrapCoordinateSystemChart : BootstrapChartBase {
        internal static readonly decimal DefaultMinBarWidth = 0M;
        /// <summary>
        /// Stays null until SettingsDataPrepare is first read. The getter then creates it once with
        /// this chart as owner.
        /// </summary>
        BootstrapChartDataPrepareSettings dataPrepareSettings = null;
        BootstrapChartSeriesTemplateSettings seriesTemplateSettings;

        /// <summary>
        /// Filled on the first read of SettingsCommonAxisInternal through the abstract factory
        /// below.
        /// </summary>
        BootstrapChartCommonAxisSettings commonAxisSettings = null;
        protected abstract BootstrapChartCommonAxisSettings CreateSettingsCommonAxis();

        [
        JsonBasicProperty]
        [
        Localizable(false),
        AutoFormatDisable,
        DefaultValue(ChartElementSelectionMode.Single),
        Category("Behavior"),
        Description("Specifies whether a single series or multiple series can be selected in the chart.")]
        public ChartElementSelectionMode SeriesSelectionMode {
            // The getter and setter pass the same key and the same default, Single, matching the
            // DefaultValue attribute. A value that equals the default therefore reads back
            // unchanged.
            get { return (ChartElementSelectionMode)GetEnumProperty("SeriesSelectionMode", ChartElementSelectionMode.Single); }
            set { SetEnumProperty("SeriesSelectionMode", ChartElementSelectionMode.Single, value); }
        }

        [
        JsonBasicProperty,
        AutoFormatDisable,
        DefaultValue(false),
        Category("Settings"),
        Description("Forces the chart to treat negative values as zeroes.")]
        public Boolean NegativesAsZeroes {
            // Uses key "NegativesAsZeroes" with a default of false, kept identical in the getter
            // and setter.
            get { return GetBoolProperty("NegativesAsZeroes", false); }
            set { SetBoolProperty("NegativesAsZeroes", false, value); }
        }

        [
        AutoFormatEnable,
        JsonBasicProperty("dataPrepareSettings"),
        PersistenceMode(PersistenceMode.InnerProperty),
        Category("Settings"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Provides access to settings that determine how the chart manages data from a data source.")]
        public virtual BootstrapChartDataPrepareSettings SettingsDataPrepare {
            get {
                // Lazy creation means a chart that never touches these settings does not build the
                // object. Once created, the same instance is returned for the chart's lifetime.
                if (dataPrepareSettings == null) {
                    dataPrepareSettings = new BootstrapChartDataPrepareSettings(this);
                }
                return dataPrepareSettings;
            }
        }

        internal BootstrapChartCommonAxisSettings SettingsCommonAxisInternal {
            get {
                // If the subclass factory returns null, the field stays null and the factory runs
                // again on the next read. Otherwise it runs only once per chart.
                if (commonAxisSettings == null) {
                    commonAxisSettings = CreateSettingsCommonAxis();
                }
                return commonAxisSettings;
            }
        }

        [
        AutoFormatDisable,
        JsonBasicProperty("seriesTemplate"),
        PersistenceMode(PersistenceMode.InnerProperty),
        Category("Settings"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Provides access to the chart's series template settings.")]
        public BootstrapChartSeriesTemplateSettings SettingsSeriesTemplate {
            get {
                // Same lazy pattern as SettingsDataPrepare. The template settings receive this
                // chart as their owner.
                if (seriesTemplateSettings == null)
                    seriesTemplateSettings = new BootstrapChartSeriesTemplateSettings(this);
                return seriesTemplateSettings;
            }
        }

        [
        Category("Misc"),
        AutoFormatEnable,
        JsonBasicProperty("series"),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        MergableProperty(false),
        Description("Specifies options for BootstrapChart and BootstrapPolarChart controls' series.")]
        public new BootstrapCoordinateSystemChartSeriesCollection SeriesCollection {
            // The cast works because CreateSeriesCollection below returns this collection type. A
            // subclass override that returned a different BootstrapChartSeriesCollectionBase would
            // make this getter throw InvalidCastException.
            get { return (BootstrapCoordinateSystemChartSeriesCollection)base.SeriesCollection; }
        }

        /// <summary>
        /// The typed getter casts base.ClientSideEvents, so it depends on CreateClientSideEvents
        /// returning BootstrapCoordinateSystemChartClientSideEvents.
        /// </summary>
        [
        Category("Client-Side"),
        AutoFormatDisable,
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        MergableProperty(false),
        Description("Gets an object that lists the client-side events specific to BootstrapCoordinateSystemChart descendants.")]
        public new BootstrapCoordinateSystemChartClientSideEvents ClientSideEvents { get { return (BootstrapCoordinateSystemChartClientSideEvents)base.ClientSideEvents; } }
        /// <summary>
        /// The base call must run first, because it adds the "cssClasses" entry that this method
        /// extends. Find returns null if that entry is absent, and the next line would then throw.
        /// </summary>
        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            JsonPropertyInfo cssInfo = jsonPropertiesInfo.Find(p => p.Name == "cssClasses");
            // Appends 33 entries: ten each for the common, argument and value axes, plus three for
            // series. Each axis entry pairs a client name with a lambda that resolves the render
            // class for a key, with string.Empty as its default. For example, "argumentAxisGrid"
            // reads CssClasses.GetCssClassForRender("ArgumentAxisGrid") when the value is
            // requested. The last three entries pass SeriesCollection methods as delegates. Those
            // delegates are bound to the collection instance obtained at this moment.
            cssInfo.NestedProperties.PropertiesInfo.AddRange(new List<JsonPropertyInfo> {
                new JsonPropertyInfo("commonAxis", () => CssClasses.GetCssClassForRender("CommonAxis"), string.Empty),
                new JsonPropertyInfo("commonAxisGrid", () => CssClasses.GetCssClassForRender("CommonAxisGrid"), string.Empty),
                new JsonPropertyInfo("commonAxisMinorGrid", () => CssClasses.GetCssClassForRender("CommonAxisMinorGrid"), string.Empty),
                new JsonPropertyInfo("commonAxisTitle", () => CssClasses.GetCssClassForRender("CommonAxisTitle"), string.Empty),
                new JsonPropertyInfo("commonAxisLabel", () => CssClasses.GetCssClassForRender("CommonAxisLabel"), string.Empty),
                new JsonPropertyInfo("commonAxisMinorLabel", () => CssClasses.GetCssClassForRender("CommonAxisMinorLabel"), string.Empty),
                new JsonPropertyInfo("commonAxisConstantLine", () => CssClasses.GetCssClassForRender("CommonAxisConstantLine"), string.Empty),
                new JsonPropertyInfo("commonAxisConstantLineLabel", () => CssClasses.GetCssClassForRender("CommonAxisConstantLineLabel"), string.Empty),
                new JsonPropertyInfo("commonAxisStrip", () => CssClasses.GetCssClassForRender("CommonAxisStrip"), string.Empty),
                new JsonPropertyInfo("commonAxisStripLabel", () => CssClasses.GetCssClassForRender("CommonAxisStripLabel"), string.Empty),
                new JsonPropertyInfo("argumentAxis", () => CssClasses.GetCssClassForRender("ArgumentAxis"), string.Empty),
                new JsonPropertyInfo("argumentAxisGrid", () => CssClasses.GetCssClassForRender("ArgumentAxisGrid"), string.Empty),
                new JsonPropertyInfo("argumentAxisMinorGrid", () => CssClasses.GetCssClassForRender("ArgumentAxisMinorGrid"), string.Empty),
                new JsonPropertyInfo("argumentAxisTitle", () => CssClasses.GetCssClassForRender("ArgumentAxisTitle"), string.Empty),
                new JsonPropertyInfo("argumentAxisLabel", () => CssClasses.GetCssClassForRender("ArgumentAxisLabel"), string.Empty),
                new JsonPropertyInfo("argumentAxisMinorLabel", () => CssClasses.GetCssClassForRender("ArgumentAxisMinorLabel"), string.Empty),
                new JsonPropertyInfo("argumentAxisConstantLine", () => CssClasses.GetCssClassForRender("ArgumentAxisConstantLine"), string.Empty),
                new JsonPropertyInfo("argumentAxisConstantLineLabel", () => CssClasses.GetCssClassForRender("ArgumentAxisConstantLineLabel"), string.Empty),
                new JsonPropertyInfo("argumentAxisStrip", () => CssClasses.GetCssClassForRender("ArgumentAxisStrip"), string.Empty),
                new JsonPropertyInfo("argumentAxisStripLabel", () => CssClasses.GetCssClassForRender("ArgumentAxisStripLabel"), string.Empty),
                new JsonPropertyInfo("valueAxis", () => CssClasses.GetCssClassForRender("ValueAxis"), string.Empty),
                new JsonPropertyInfo("valueAxisGrid", () => CssClasses.GetCssClassForRender("ValueAxisGrid"), string.Empty),
                new JsonPropertyInfo("valueAxisMinorGrid", () => CssClasses.GetCssClassForRender("ValueAxisMinorGrid"), string.Empty),
                new JsonPropertyInfo("valueAxisTitle", () => CssClasses.GetCssClassForRender("ValueAxisTitle"), string.Empty),
                new JsonPropertyInfo("valueAxisLabel", () => CssClasses.GetCssClassForRender("ValueAxisLabel"), string.Empty),
                new JsonPropertyInfo("valueAxisMinorLabel", () => CssClasses.GetCssClassForRender("ValueAxisMinorLabel"), string.Empty),
                new JsonPropertyInfo("valueAxisConstantLine", () => CssClasses.GetCssClassForRender("ValueAxisConstantLine"), string.Empty),
                new JsonPropertyInfo("valueAxisConstantLineLabel", () => CssClasses.GetCssClassForRender("ValueAxisConstantLineLabel"), string.Empty),
                new JsonPropertyInfo("valueAxisStrip", () => CssClasses.GetCssClassForRender("ValueAxisStrip"), string.Empty),
                new JsonPropertyInfo("valueAxisStripLabel", () => CssClasses.GetCssClassForRender("ValueAxisStripLabel"), string.Empty),
                new JsonPropertyInfo("legendMarkers", SeriesCollection.GetCustomizedLegendMarkersCssClasses),
                new JsonPropertyInfo("seriesMarkers", SeriesCollection.GetCustomizedPointsCssClasses),
                new JsonPropertyInfo("seriesErrorBars", SeriesCollection.GetCustomizedValueErrorBarsCssClasses)
            });
        }
        /// <summary>
        /// Reading SettingsDataPrepare and SettingsSeriesTemplate here forces both lazy objects to
        /// exist. They are then added after the base's state managers, so their state is tracked
        /// with the chart's.
        /// </summary>
        protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsDataPrepare,
                SettingsSeriesTemplate);
        }
        /// <summary>
        /// Supplies the concrete events type that the typed ClientSideEvents property casts to.
        /// </summary>
        protected override ClientSideEventsBase CreateClientSideEvents() {
            return new BootstrapCoordinateSystemChartClientSideEvents();
        }
        /// <summary>
        /// Supplies the collection type that SeriesCollection casts to. The chart is passed as the
        /// collection's owner.
        /// </summary>
        protected override BootstrapChartSeriesCollectionBase CreateSeriesCollection() {
            return new BootstrapCoordinateSystemChartSeriesCollection(this);
        }
        protected override BootstrapUIWidgetCssClasses GetCssClasses() {
            // Returns the CSS class object whose keys, such as "CommonAxis" and "ValueAxisStrip",
            // are resolved by the lambdas in CollectCustomProperties.
            return new BootstrapCoordinateSystemChartCssClasses(this);
        }
        [
        System.ComponentModel.DataAnnotations.Range(typeof(decimal), "0", "1"),
        DefaultValue(typeof(decimal), "0"),
        JsonBasicProperty,
        AutoFormatDisable,
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Settings"),
        Description("Specifies a common bar width as a percentage from 0 to 1. Applies only to bar-like series and when the BootstrapCoordinateSystemChart.EqualBarWidth option is true."),
        Obsolete("Use the series' BarPadding property instead."),
        Browsable(false)]
        public virtual decimal BarWidth {
            // Stored as a decimal under "BarWidth" with a default of 0M. The 0 to 1 range appears
            // only in the attribute and is not checked in this getter or setter.
            get { return GetDecimalProperty("BarWidth", 0M); }
            set { SetDecimalProperty("BarWidth", 0M, value); }
        }
        [
        JsonBasicProperty,
        AutoFormatDisable,
        DefaultValue(true),
        EditorBrowsable(EditorBrowsableState.Never),
        Category("Settings"),
        Description("Specifies whether all bars in a series must have the same width, or may have different widths if any points in other series are missing."),
        Obsolete("Use the series' IgnoreEmptyPoints property instead."),
        Browsable(false)]
        public virtual bool EqualBarWidth {
            // Defaults to true in both accessors, matching the DefaultValue attribute, so bars
            // have equal width unless set otherwise.
            get { return GetBoolProperty("EqualBarWidth", true); }
            set { SetBoolProperty("EqualBarWidth", true, value); }
        }
    }
}
