/*
 * Server-side option objects for a range selector's scale labels, scale markers and background
 * chart, each keeping its values through the JsonProperties helpers that take a key name and a
 * default. Nested option objects are created lazily on first read, so Assign and
 * GetStateManagedObjects create any of them that do not exist yet. Assign copies scalars through
 * the public setters and nested objects through their own Assign, so validation in a setter also
 * runs on copied values. CollectCustomProperties adds or replaces JSON entries by hand where the
 * attribute-marked properties alone don't give the needed shape or default.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.DataAnnotations;
	using System.ComponentModel.Design;
	using System.Linq;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Design;
	using DevExpress.Web.Internal;

	/// <summary>
	/// Options for the text drawn under scale ticks; values live in the JsonProperties store, and
	/// the Format object is kept in a field and tracked for view state.
	/// </summary>
	public class BootstrapRangeSelectorScaleLabel: JsonProperties, IClientCustomModifier {
		internal const string DefaultCustomizeText = "";
		/// <summary>
		/// Shared by the DefaultValue attribute and by both accessors of TopIndent, so changing it
		/// changes the designer default and the stored fallback together.
		/// </summary>
		internal const int DefaultTopIndent = 7;
		internal const ScaleLabelOverlappingBehavior DefaultOverlappingBehavior = ScaleLabelOverlappingBehavior.Hide;

		/// <summary>
		/// Created on first read of Format and never replaced, so the instance stays the same for
		/// the label's lifetime.
		/// </summary>
		BootstrapUIWidgetFormat format;

		public BootstrapRangeSelectorScaleLabel() { }

		[DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatDisable, Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), DescriptionAttribute("Specifies a client callback function that returns the text to be displayed in scale labels.")]
		public string OnClientCustomizeText {
			// The same key and default are passed to getter and setter; a mismatch between them
			// would make a stored value read back differently.
			get { return GetStringProperty("OnClientCustomizeText", DefaultCustomizeText); }
			set { SetStringProperty("OnClientCustomizeText", DefaultCustomizeText, value); }
		}
		[DescriptionAttribute("Formats a value before it is displayed in a scale label."), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		public BootstrapUIWidgetFormat Format {
			get {
				if(format == null) {
					format = new BootstrapUIWidgetFormat();
				}
				return format;
			}
		}
		[DefaultValue(ScaleLabelOverlappingBehavior.Hide), NotifyParentProperty(true), Localizable(false), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies how to arrange scale labels when there is not enough space to keep all of them.")]
		public ScaleLabelOverlappingBehavior OverlappingBehavior {
			// GetEnumProperty is called with the enum default and its result is cast back to
			// ScaleLabelOverlappingBehavior.
			get { return (ScaleLabelOverlappingBehavior)GetEnumProperty("OverlappingBehavior", DefaultOverlappingBehavior); }
			set { SetEnumProperty("OverlappingBehavior", DefaultOverlappingBehavior, value); }
		}
		[DefaultValue(DefaultTopIndent), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies the spacing between scale labels and the background's bottom edge.")]
		public int TopIndent {
			get { return GetIntProperty("TopIndent", DefaultTopIndent); }
			set {
				// The value goes to CommonUtils.CheckNegativeValue before it is stored, and Assign
				// reaches this setter too, so copied values pass the same check.
				CommonUtils.CheckNegativeValue((double)value, "TopIndent");
				SetIntProperty("TopIndent", DefaultTopIndent, value);
			}
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies whether or not the scale's labels are visible.")]
		public bool Visible {
			// The literal true appears in the attribute, the getter and the setter; all three must
			// change together.
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		/// <summary>
		/// Unlike the other properties here, CssClass carries no JsonBasicProperty attribute, and
		/// CollectCustomProperties doesn't add it either.
		/// </summary>
		[DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable, Description("Gets or sets the name of a CSS class applied to the scale label element.")]
		public string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}

		public override void Assign(PropertiesBase source) {
			// Base settings are copied first; when source is not a
			// BootstrapRangeSelectorScaleLabel only that base part is copied.
			base.Assign(source);
			var src = source as BootstrapRangeSelectorScaleLabel;
			if(src != null) {
				OnClientCustomizeText = src.OnClientCustomizeText;
				// Copies into this label's own Format instance, since the property has no setter;
				// the two labels don't share one object.
				Format.Assign(src.Format);
				OverlappingBehavior = src.OverlappingBehavior;
				TopIndent = src.TopIndent;
				Visible = src.Visible;
				CssClass = src.CssClass;
			}
		}
		public override void CollectCustomProperties(List<Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The entry's value comes from a delegate, so the callback text is read when the JSON
			// is collected, not when this method runs.
			jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("customizeText",
				() => { return new JSONScriptValue(OnClientCustomizeText); }, GetDefaultCustomizeTextScript()));
		}
		/// <summary>
		/// Virtual so a derived label can supply a different default script value for the
		/// customizeText entry.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeTextScript() {
			return new JSONScriptValue(DefaultCustomizeText);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds Format to the objects whose view state is saved, loaded and tracked along with
			// this label; reading Format here creates it if needed.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Format });
		}
		/// <summary>
		/// Returns the same argument name for every eventName.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			return "scaleValue";
		}
	}

	/// <summary>
	/// Options for marker separators and their labels; LabelFormat is serialized only through the
	/// nested label entry built in CollectCustomProperties.
	/// </summary>
	public class BootstrapRangeSelectorScaleMarker: JsonProperties, IClientCustomModifier {
		internal const string DefaultCustomizeLabelText = "";
		/// <summary>
		/// Pixel-like defaults shared by the DefaultValue attributes and the accessors below; each
		/// matching setter sends its value to CommonUtils.CheckNegativeValue.
		/// </summary>
		internal const int DefaultSeparatorHeight = 33;
		internal const int DefaultTextLeftIndent = 7;
		internal const int DefaultTextTopIndent = 11;
		internal const int DefaultTopIndent = 10;

		/// <summary>
		/// Lazily created by LabelFormat and kept for the marker's lifetime.
		/// </summary>
		BootstrapUIWidgetFormat labelFormat;

		public BootstrapRangeSelectorScaleMarker() { }

		[AutoFormatDisable, NotifyParentProperty(true), Localizable(false), Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), DescriptionAttribute("Specifies a callback function that returns the text to be displayed in scale markers."), DefaultValue("")]
		public string OnClientCustomizeLabelText {
			get { return GetStringProperty("OnClientCustomizeLabelText", DefaultCustomizeLabelText); }
			set { SetStringProperty("OnClientCustomizeLabelText", DefaultCustomizeLabelText, value); }
		}
		/// <summary>
		/// No JsonBasicProperty attribute here; the format reaches JSON as label.format instead of
		/// a top-level entry.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Description("Formats a value before it is displayed in a scale marker.")]
		public BootstrapUIWidgetFormat LabelFormat {
			get {
				if(labelFormat == null) {
					labelFormat = new BootstrapUIWidgetFormat();
				}
				return labelFormat;
			}
		}
		[NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[DefaultValue(DefaultSeparatorHeight), Description("Specifies the height of the marker's separator.")]
		public int SeparatorHeight {
			get { return GetIntProperty("SeparatorHeight", DefaultSeparatorHeight); }
			set {
				// Checked before storing; Assign copies through this setter, so the same check
				// applies to copied values.
				CommonUtils.CheckNegativeValue((double)value, "SeparatorHeight");
				SetIntProperty("SeparatorHeight", DefaultSeparatorHeight, value);
			}
		}
		[DefaultValue(DefaultTextLeftIndent), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies the space between the marker label and the marker separator.")]
		public int TextLeftIndent {
			get { return GetIntProperty("TextLeftIndent", DefaultTextLeftIndent); }
			set {
				CommonUtils.CheckNegativeValue((double)value, "TextLeftIndent");
				SetIntProperty("TextLeftIndent", DefaultTextLeftIndent, value);
			}
		}
		[DefaultValue(DefaultTextTopIndent), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies the space between the marker's label and the top edge of the marker's separator.")]
		public int TextTopIndent {
			get { return GetIntProperty("TextTopIndent", DefaultTextTopIndent); }
			set {
				CommonUtils.CheckNegativeValue((double)value, "TextTopIndent");
				SetIntProperty("TextTopIndent", DefaultTextTopIndent, value);
			}
		}
		[DefaultValue(DefaultTopIndent), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies the indent between the marker and the scale labels.")]
		public int TopIndent {
			get { return GetIntProperty("TopIndent", DefaultTopIndent); }
			set {
				CommonUtils.CheckNegativeValue((double)value, "TopIndent");
				SetIntProperty("TopIndent", DefaultTopIndent, value);
			}
		}
		/// <summary>
		/// Default true is repeated in the attribute, getter and setter.
		/// </summary>
		[DefaultValue(true), Description("Specifies whether scale markers are visible."), JsonBasicProperty, NotifyParentProperty(true), AutoFormatDisable]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}

		public override void Assign(PropertiesBase source) {
			// Base settings first, then marker settings only when source has this exact type or a
			// derived one.
			base.Assign(source);
			var src = source as BootstrapRangeSelectorScaleMarker;
			if(src != null) {
				OnClientCustomizeLabelText = src.OnClientCustomizeLabelText;
				// Copies into the existing LabelFormat instance rather than replacing it.
				LabelFormat.Assign(src.LabelFormat);
				SeparatorHeight = src.SeparatorHeight;
				TextLeftIndent = src.TextLeftIndent;
				TextTopIndent = src.TextTopIndent;
				TopIndent = src.TopIndent;
				Visible = src.Visible;
			}
		}
		public override void CollectCustomProperties(List<Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Builds one nested label object holding customizeText and format, grouping the label
			// callback and LabelFormat's collector under a single key.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("label", new JsonNestedProperties(new List<Internal.JsonPropertyInfo>() {
				new JsonPropertyInfo("customizeText",
					() => { return new JSONScriptValue(OnClientCustomizeLabelText); }, GetDefaultCustomizeLabelTextScript()),
				new JsonPropertyInfo("format", LabelFormat.JsonCollector)
			})));
		}
		/// <summary>
		/// Virtual default used for comparison with the customizeText value; a derived marker can
		/// override it.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeLabelTextScript() {
			return new JSONScriptValue(DefaultCustomizeLabelText);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Registers LabelFormat for view-state handling together with the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { LabelFormat });
		}
		/// <summary>
		/// Returns the same argument name for every eventName.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			return "markerValue";
		}
	}

	/// <summary>
	/// Options for the chart drawn in the range selector background; most nested settings objects
	/// are created with the chart's owner, and schema access is forwarded to that owner.
	/// </summary>
	public class BootstrapRangeSelectorChart: JsonProperties, IDesignTimePropertiesOwner, IDataSourceViewSchemaAccessor {
		internal const VizPalette DefaultPalette = VizPalette.Office;
		/// <summary>
		/// Both defaults are zero, matching the DefaultValue attributes of BarWidth and
		/// BottomIndent.
		/// </summary>
		internal static readonly decimal DefaultMinBarWidth = default(decimal);
		internal static readonly decimal DefaultBottomIndent = default(decimal);
		/// <summary>
		/// Matches the "0.1" in TopIndent's DefaultValue attribute; the two must stay equal.
		/// </summary>
		internal static readonly decimal DefaultTopIndent = 0.1M;

		/// <summary>
		/// Backing fields for the lazily created nested settings; each is filled on first access of
		/// its property.
		/// </summary>
		BootstrapChartCommonSeries commonSeriesSettings;
		BootstrapChartDataPrepareSettings dataPrepareSettings;
		BootstrapChartSeriesCollection series;
		BootstrapChartSeriesTemplateSettings seriesTemplateSettings;
		BootstrapRangeSelectorChartValueAxis valueAxisSettings;

		/// <summary>
		/// Sets Office right away, which matches DefaultPalette. A new chart therefore reports
		/// Office, the same value as the declared default.
		/// </summary>
		public BootstrapRangeSelectorChart(IPropertiesOwner owner): base(owner) {
			Palette = VizPalette.Office;
		}

		[DefaultValue(typeof(decimal), "0"), NotifyParentProperty(true), Range(typeof(decimal), "0", "1"), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies a value defining the width of the bars.")]
		public decimal BarWidth {
			// The Range attribute describes 0 to 1; the getter and setter shown here do no range
			// check themselves.
			get { return GetDecimalProperty("BarWidth", DefaultMinBarWidth); }
			set { SetDecimalProperty("BarWidth", DefaultMinBarWidth, value); }
		}
		[DefaultValue(typeof(decimal), "0"), NotifyParentProperty(true), Range(typeof(decimal), "0", "1"), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies a coefficient for determining an indent from the bottom background boundary to the lowest chart point.")]
		public decimal BottomIndent {
			get { return GetDecimalProperty("BottomIndent", DefaultBottomIndent); }
			set { SetDecimalProperty("BottomIndent", DefaultBottomIndent, value); }
		}
		[DefaultValue(typeof(decimal), "0.1"), NotifyParentProperty(true), Range(typeof(decimal), "0", "1"), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies a coefficient for determining an indent from the background's top boundary to the topmost chart point.")]
		public decimal TopIndent {
			get { return GetDecimalProperty("TopIndent", DefaultTopIndent); }
			set { SetDecimalProperty("TopIndent", DefaultTopIndent, value); }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies whether all bars should have equal width, even if some values are missing from a series. Applies only to bar-like series.")]
		public bool EqualBarWidth {
			get { return GetBoolProperty("EqualBarWidth", true); }
			set { SetBoolProperty("EqualBarWidth", true, value); }
		}
		[DefaultValue(false), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Forces the control to treat negative values as zeroes. Applies to stacked-like series only.")]
		public bool NegativesAsZeroes {
			get { return GetBoolProperty("NegativesAsZeroes", false); }
			set { SetBoolProperty("NegativesAsZeroes", false, value); }
		}
		[DefaultValue(DefaultPalette), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies the predefined DevExtreme palette used by the chart.")]
		public VizPalette Palette {
			// The stored default is DefaultPalette, so Office reads back when nothing else has
			// been set.
			get { return (VizPalette)GetEnumProperty("Palette", DefaultPalette); }
			set { SetEnumProperty("Palette", DefaultPalette, value); }
		}
		/// <summary>
		/// The client's own palette is Material, so palette is compared with Material, not with
		/// DefaultPalette, and Office is still sent.
		/// </summary>
		public override void CollectCustomProperties(List<Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Relies on the base collection already holding an entry named palette, presumably
			// from Palette's JsonBasicProperty attribute; if none exists FindIndex returns -1 and
			// the indexer assignment throws.
			int paletteIndex = jsonPropertiesInfo.FindIndex(p => p.Name == "palette");
			// Replaces the entry in place, so its position in the list is kept. Example: Palette
			// left at Office gives value Office against default Material, so value and default
			// differ; setting Palette to Material makes them equal.
			jsonPropertiesInfo[paletteIndex] = new Internal.JsonPropertyInfo("palette", () => Palette, VizPalette.Material);
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable]
		[JsonBasicProperty("commonSeriesSettings")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Provides access to settings applied to all series displayed by the chart.")]
		public BootstrapChartCommonSeries SettingsCommonSeries {
			get {
				if(commonSeriesSettings == null) {
					// Unlike the other nested settings, this one receives the chart itself as
					// owner rather than the chart's Owner.
					commonSeriesSettings = new BootstrapChartCommonSeries(this);
				}
				return commonSeriesSettings;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable]
		[JsonBasicProperty("dataPrepareSettings")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Provides access to settings that determine how the chart manages data from a data source.")]
		public BootstrapChartDataPrepareSettings SettingsDataPrepare {
			get {
				if(dataPrepareSettings == null) {
					// The cast of Owner to IPropertiesOwner happens on first access and fails then
					// if Owner doesn't implement it.
					dataPrepareSettings = new BootstrapChartDataPrepareSettings((IPropertiesOwner)Owner);
				}
				return dataPrepareSettings;
			}
		}
		[AutoFormatEnable, NotifyParentProperty(true), Description("Provides access to a collection of the chart's series.")]
		[JsonBasicProperty("series")]
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapChartSeriesCollection SeriesCollection {
			get {
				if(series == null) {
					// Receives Owner uncast, unlike the settings objects around it.
					series = new BootstrapChartSeriesCollection(Owner);
				}
				return series;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty("seriesTemplate")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Provides access to the chart's series template settings.")]
		public BootstrapChartSeriesTemplateSettings SettingsSeriesTemplate {
			get {
				if(seriesTemplateSettings == null) {
					seriesTemplateSettings = new BootstrapChartSeriesTemplateSettings((IPropertiesOwner)Owner);
				}
				return seriesTemplateSettings;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		[Description("Specifies value axis options for a chart control.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public BootstrapRangeSelectorChartValueAxis ValueAxis {
			get {
				if(valueAxisSettings == null) {
					// Created without any owner argument.
					valueAxisSettings = new BootstrapRangeSelectorChartValueAxis();
				}
				return valueAxisSettings;
			}
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public object Owner {
			// Exposes the base owner publicly while hiding it from the property grid, IntelliSense
			// and designer serialization.
			get { return base.Owner; }
		}
		public override void Assign(PropertiesBase source) {
			// Base first, then the scalar properties, then each nested object through its own
			// Assign so the local instances are kept.
			base.Assign(source);
			BootstrapRangeSelectorChart src = source as BootstrapRangeSelectorChart;
			if(src != null) {
				BarWidth = src.BarWidth;
				BottomIndent = src.BottomIndent;
				TopIndent = src.TopIndent;
				EqualBarWidth = src.EqualBarWidth;
				NegativesAsZeroes = src.NegativesAsZeroes;
				Palette = src.Palette;
				// UseAggregation is copied even though it is hidden from the designer.
				UseAggregation = src.UseAggregation;
				// Reading each nested property here creates it when absent before copying into it.
				SeriesCollection.Assign(src.SeriesCollection);
				SettingsCommonSeries.Assign(src.SettingsCommonSeries);
				SettingsDataPrepare.Assign(src.SettingsDataPrepare);
				SettingsSeriesTemplate.Assign(src.SettingsSeriesTemplate);
				ValueAxis.Assign(src.ValueAxis);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// All five nested settings objects join the view-state list; each getter call creates
			// its object if it does not exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { SettingsCommonSeries, SettingsDataPrepare, SettingsSeriesTemplate, SeriesCollection, ValueAxis });
		}
		object IDataSourceViewSchemaAccessor.DataSourceViewSchema {
			// Forwards both get and set to Owner, so Owner must implement
			// IDataSourceViewSchemaAccessor or the explicit cast fails.
			get { return ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema; }
			set { ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DefaultValue(false), NotifyParentProperty(true), AutoFormatDisable]
		[JsonBasicProperty]
		public bool UseAggregation {
			// Hidden from the property grid and IntelliSense, yet still marked JsonBasicProperty
			// and stored like the other flags.
			get { return GetBoolProperty("UseAggregation", false); }
			set { SetBoolProperty("UseAggregation", false, value); }
		}
	}
}
