/*
 * Defines settings objects for a Bootstrap chart: a scroll bar, a series template, tooltips, a
 * value axis and a polar axis base. Simple options are stored through the inherited Get/Set
 * property helpers under a string key with a default. Properties marked JsonBasicProperty, plus
 * the extra entries added in CollectCustomProperties, make up the client-side JSON. Assign copies
 * values from another instance, running through the setters so their validation runs again. Nested
 * objects are created on first read, copied in place by Assign, and added to view state through
 * GetStateManagedObjects so their changes persist across requests.
 */
using System;
using System.Collections.Generic;
using System.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Utils.About;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.Web;
using DevExpress.Web.Design;
using System.Web.UI.Design;
using System.Drawing.Design;
using System.ComponentModel.Design.Serialization;
using System.ComponentModel.Design;

namespace DevExpress.Web.Bootstrap {
	#region classes
	/// <summary>
	/// Scroll bar options for the chart: distance from the plot, placement and visibility, each
	/// kept in the property store with the default shown in its DefaultValue attribute.
	/// </summary>
	public class BootstrapChartScrollBarSettings : JsonProperties {
		internal const int DefaultOffset = 5;
		internal const UIElementPosition DefaultPosition = UIElementPosition.Top;
		public BootstrapChartScrollBarSettings(IPropertiesOwner owner) : base(owner) { }
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[DefaultValue(DefaultOffset)]
		[JsonBasicProperty]
		[Description("Specifies the spacing between the scroll bar and the chart's plot in pixels.")]
		public int Offset {
			get { return GetIntProperty("Offset", DefaultOffset); }
			set {
				// The check runs before SetIntProperty, so a rejected value is never stored. Zero
				// passes this check, unlike ArrowLength and MultipleAxesSpacing, which use the
				// check that also covers zero.
				CommonUtils.CheckNegativeValue(value, "Offset");
				SetIntProperty("Offset", DefaultOffset, value);
			}
		}
		[Description("Specifies the position of the scroll bar in the chart.")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[DefaultValue(DefaultPosition)]
		public UIElementPosition Position {
			get { return (UIElementPosition)GetEnumProperty("DiscreteAxisDivisionMode", DefaultPosition); }
			set { SetEnumProperty("DiscreteAxisDivisionMode", DefaultPosition, value); }
		}
		[Description("Specifies whether the scroll bar is visible.")]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[DefaultValue(false)]
		public bool Visible {
			get { return GetBoolProperty("Visible", false); }
			set { SetBoolProperty("Visible", false, value); }
		}
		/// <summary>
		/// The base part is copied first. If source is some other PropertiesBase type, the cast
		/// yields null and only the base part is copied.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapChartScrollBarSettings;
			if(src != null) {
				Offset = src.Offset;
				Position = src.Position;
				Visible = src.Visible;
			}
		}
	}
	/// <summary>
	/// Describes how the chart builds series from data. NameField names the data field whose value
	/// picks the series. OnClientCustomizeSeries holds client script that returns per-series
	/// settings.
	/// </summary>
	public class BootstrapChartSeriesTemplateSettings : JsonProperties, IDataSourceViewSchemaAccessor, IClientCustomModifier {
		internal const string DefaultNameField = "series";
		internal const string DefaultCustomizeSeries = "";
		public BootstrapChartSeriesTemplateSettings(IPropertiesOwner owner) : base(owner) { }
		[AutoFormatDisable()]
		[DefaultValue(DefaultNameField)]
		[Localizable(false)]
		[Description("Specifies a data source field that represents the series name.")]
		[JsonBasicProperty()]
		[TypeConverter(typeof(DataSourceViewSchemaConverter))]
		[NotifyParentProperty(true)]
		public string NameField {
			get { return GetStringProperty("NameField", DefaultNameField); }
			set { SetStringProperty("NameField", DefaultNameField, value); }
		}
		[NotifyParentProperty(true)]
		[DefaultValue(DefaultCustomizeSeries)]
		[Localizable(false)]
		[Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.AssemblyBootstrapDesign, "System.Drawing.Design.UITypeEditor,System.Drawing")]
		[Description("Specifies a client-side callback function that returns an object with individual series settings.")]
		public string OnClientCustomizeSeries {
			get { return GetStringProperty("OnClientCustomizeSeries", DefaultCustomizeSeries); }
			set { SetStringProperty("OnClientCustomizeSeries", DefaultCustomizeSeries, value); }
		}
		/// <summary>
		/// Copying goes through the public setters, so any logic in them runs for the copied values
		/// as well.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapChartSeriesTemplateSettings;
			if(src != null) {
				NameField = src.NameField;
				OnClientCustomizeSeries = src.OnClientCustomizeSeries;
			}
		}
		/// <summary>
		/// The anonymous delegate reads OnClientCustomizeSeries when the serializer calls it, not
		/// when this list is built, so later changes to the property still show up. Wrapping the
		/// text in JSONScriptValue makes it a script value rather than a plain string.
		/// GetDefaultCustomizeSeries supplies the default passed with the entry.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeSeries",
				delegate { return new JSONScriptValue(OnClientCustomizeSeries); },
				GetDefaultCustomizeSeries()));
		}
		/// <summary>
		/// Virtual so a derived settings class can supply its own default script for the
		/// customizeSeries entry.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeSeries() {
			return new JSONScriptValue(DefaultCustomizeSeries);
		}
		/// <summary>
		/// Returns "seriesName" for every event name; the eventName argument is not examined.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) { return "seriesName"; }
		#region IDataSourceViewSchemaAccessor interface
		/// <summary>
		/// Forwards both get and set to the owner, which is how the DataSourceViewSchemaConverter
		/// on NameField can offer the owner's data fields. Owner must implement
		/// IDataSourceViewSchemaAccessor, or the cast throws InvalidCastException; a null Owner
		/// makes the member access throw NullReferenceException.
		/// </summary>
		object IDataSourceViewSchemaAccessor.DataSourceViewSchema {
			get { return ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema; }
			set { ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema = value; }
		}
		#endregion
	}
	/// <summary>
	/// Common tooltip options for the widgets: arrow size, enabled state, stacking order, a client
	/// customization callback and a three-state title option. These are shared by the
	/// chart-specific subclass below.
	/// </summary>
	public class BootstrapUIWidgetTooltipSettings : JsonProperties, IClientCustomModifier {
		internal const int DefaultArrowLength = 10;
		internal const string DefaultCustomizeTooltip = "";
		/// <summary>
		/// The parameterless constructor leaves the owner unset; BootstrapChartTooltipSettings
		/// chains to it from its own parameterless constructor.
		/// </summary>
		public BootstrapUIWidgetTooltipSettings() { }
		public BootstrapUIWidgetTooltipSettings(IPropertiesOwner owner) : base(owner) { }
		[DefaultValue(DefaultArrowLength)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[Description("Specifies the length of a tooltip's arrow in pixels.")]
		public int ArrowLength {
			get { return GetIntProperty("ArrowLength", DefaultArrowLength); }
			set {
				// The arrow length must be at least 1. Zero and negative values fail here before
				// anything is stored.
				CommonUtils.CheckNegativeOrZeroValue(value, "ArrowLength");
				SetIntProperty("ArrowLength", DefaultArrowLength, value);
			}
		}
		[Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.AssemblyBootstrapDesign, "System.Drawing.Design.UITypeEditor,System.Drawing")]
		[DefaultValue(DefaultCustomizeTooltip)]
		[Localizable(false)]
		[AutoFormatDisable]
		[Description("Specifies a client callback function used to customize the tooltip.")]
		[NotifyParentProperty(true)]
		public string OnClientCustomizeTooltip {
			get { return GetStringProperty("OnClientCustomizeTooltip", DefaultCustomizeTooltip); }
			set { SetStringProperty("OnClientCustomizeTooltip", DefaultCustomizeTooltip, value); }
		}
		[Description("Specifies whether or not tooltips are enabled.")]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[DefaultValue(false)]
		public bool Enabled {
			get { return GetBoolProperty("Enabled", false); }
			set { SetBoolProperty("Enabled", false, value); }
		}
		[Description("")]
		[Category(SR.PropertyCategory_Settings)]
		[AutoFormatDisable()]
		[DefaultValue(true)]
		[NotifyParentProperty(true)]
		public bool ShowChartTitleInTooltip {
			// Reading the property maps the unset state to true. A freshly created object
			// therefore reports true even though nothing is stored.
			get { return ShowChartTitleInTooltipInternal ?? true; }
			set { ShowChartTitleInTooltipInternal = value; }
		}
		/// <summary>
		/// The nullable backing value has three states: null means never set, and true or false
		/// means set explicitly. The JSON entry and Assign use it instead of the public bool.
		/// </summary>
		bool? ShowChartTitleInTooltipInternal {
			get { return GetObjectProperty<bool?>("ShowChartTitleInTooltipInternal", null); }
			set { SetObjectProperty("ShowChartTitleInTooltipInternal", null, value); }
		}
		[DefaultValue(null)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[Description("")]
		public double? ZIndex {
			// Null by default, meaning no stacking order is sent; any double can be set, with no
			// range check.
			get { return GetObjectProperty<double?>("ZIndex", null); }
			set { SetObjectProperty("ZIndex", null, value); }
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapUIWidgetTooltipSettings;
			if(src != null) {
				ArrowLength = src.ArrowLength;
				OnClientCustomizeTooltip = src.OnClientCustomizeTooltip;
				Enabled = src.Enabled;
				ZIndex = src.ZIndex;
				// The nullable backing value is copied, so an option the source never set stays
				// unset here too.
				ShowChartTitleInTooltipInternal = src.ShowChartTitleInTooltipInternal;
			}
		}
		/// <summary>
		/// Adds two entries on top of the base ones: customizeTooltip as a script value read lazily
		/// from OnClientCustomizeTooltip, and showChartTitleInTooltip.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeTooltip",
				delegate { return new JSONScriptValue(OnClientCustomizeTooltip); },
				GetDefaultCustomizeTooltipScript()));
			// The nullable backing value is handed to the serializer with a null default, not the
			// public bool. An option that was never set stays distinct from an explicit true,
			// although both read as true on the server.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("showChartTitleInTooltip",
				() => ShowChartTitleInTooltipInternal,
				null));
		}
		/// <summary>
		/// Virtual so derived classes can change the default script that the customizeTooltip entry
		/// is paired with.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeTooltipScript() {
			return new JSONScriptValue(DefaultCustomizeTooltip);
		}
		/// <summary>
		/// Returns "pointInfo" for every event name, regardless of eventName.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) { return "pointInfo"; }
	}
	/// <summary>
	/// Adds chart-only tooltip options: formats for the point argument and value, and the Shared
	/// flag. The two formats are nested objects rather than store entries.
	/// </summary>
	public class BootstrapChartTooltipSettings : BootstrapUIWidgetTooltipSettings {
		/// <summary>
		/// Both fields stay null until their property is first read. Reading ArgumentFormat or
		/// Format, including from Assign or view state, creates an empty BootstrapUIWidgetFormat.
		/// </summary>
		BootstrapUIWidgetFormat argumentFormat;
		BootstrapUIWidgetFormat format;
		public BootstrapChartTooltipSettings() { }
		public BootstrapChartTooltipSettings(IPropertiesOwner owner) : base(owner) { }
		[Description("Specifies a format for arguments of the chart's series points.")]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable()]
		[JsonBasicProperty()]
		public BootstrapUIWidgetFormat ArgumentFormat {
			// There is no setter, so markup (inner property persistence) and Assign fill this
			// single instance in place; callers can hold on to the returned object.
			get {
				if(argumentFormat == null)
					argumentFormat = new BootstrapUIWidgetFormat();
				return argumentFormat;
			}
		}
		[AutoFormatEnable()]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("Formats the value before it will be displayed in the tooltip.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty()]
		[NotifyParentProperty(true)]
		public BootstrapUIWidgetFormat Format {
			get {
				if(format == null)
					format = new BootstrapUIWidgetFormat();
				return format;
			}
		}
		[Description("Specifies the kind of information to display in a tooltip.")]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[DefaultValue(false)]
		public bool Shared {
			get { return GetBoolProperty("Shared", false); }
			set { SetBoolProperty("Shared", false, value); }
		}
		/// <summary>
		/// The formats are copied with their own Assign into the existing instances, not by
		/// replacing the references, so objects already registered for state tracking stay the
		/// same.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapChartTooltipSettings;
			if(src != null) {
				ArgumentFormat.Assign(src.ArgumentFormat);
				Format.Assign(src.Format);
				Shared = src.Shared;
			}
		}
		/// <summary>
		/// Adds both formats to the base list of state-managed objects so their settings are saved
		/// and restored with view state. Calling the getters here creates the formats if they did
		/// not exist yet.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				ArgumentFormat,
				Format
			);
		}
	}
	#region chart\chartaxis
	/// <summary>
	/// A value axis of the chart. ValueType sets the CLR type that axis values are converted to:
	/// MaxValue, MinValue, constant line values and strip bounds.
	/// </summary>
	[ControlBuilder(typeof(BootstrapChartAxisBuilder))]
	public class BootstrapChartValueAxis : BootstrapChartAxisSettings, IValueAxis {
		/// <summary>
		/// The DefaultValue attribute on SynchronizedValue repeats this number as the text
		/// "-32768". The two must stay equal, or designers will treat the default as a changed
		/// value.
		/// </summary>
		internal const decimal DefaultSynchronizedValue = -32768;
		internal const int DefaultValueAxisDivisionFactor = 40;
		internal const int DefaultMultipleAxesSpacing = 5;
		internal const int MaxAutoBreakCountDefaultValue = 4;
		public BootstrapChartValueAxis() {			
		}
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[JsonBasicProperty]
		[DefaultValue(DefaultMultipleAxesSpacing)]
		[Description("Adds a pixel-measured empty space between two side-by-side value axes. Applies if several value axes are located on one side of the chart.")]
		[Category(SR.PropertyCategory_Layout)]
		public int MultipleAxesSpacing {
			get { return GetIntProperty("MultipleAxesSpacing", DefaultMultipleAxesSpacing); }
			set {
				// The spacing must be at least 1 pixel; zero and negative values fail this check.
				CommonUtils.CheckNegativeOrZeroValue(value, "MultipleAxesSpacing");
				SetIntProperty("MultipleAxesSpacing", DefaultMultipleAxesSpacing, value);
			}
		}
		[Description("Specifies the name of the value axis.")]
		[JsonBasicProperty]
		[DefaultValue("")]
		[Category(SR.PropertyCategory_Misc)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		[Localizable(false)]
		public string Name {
			get { return GetStringProperty("Name", String.Empty); }
			set { SetStringProperty("Name", String.Empty, value); }
		}
		[NotifyParentProperty(true)]
		[JsonBasicProperty]
		[Localizable(false)]
		[AutoFormatDisable()]
		[Description("Binds the value axis to a pane.")]
		[Category(SR.PropertyCategory_Settings)]
		[DefaultValue("")]
		public string Pane {
			get { return GetStringProperty("Pane", string.Empty); }
			set { SetStringProperty("Pane", string.Empty, value); }
		}
		[Localizable(false)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[DefaultValue(DefaultBoolean.Default)]
		[AutoFormatDisable()]
		[Description("Specifies whether to show zero on the value axis.")]
		[Category(SR.PropertyCategory_Appearance)]
		public DefaultBoolean ShowZero {
			get { return (DefaultBoolean)GetEnumProperty("ShowZero", DefaultBoolean.Default); }
			set { SetEnumProperty("ShowZero", DefaultBoolean.Default, value); }
		}
		[JsonBasicProperty]
		[Description("Synchronizes two or more value axes with each other at a specific value.")]
		[Category(SR.PropertyCategory_Appearance)]
		[DefaultValue(typeof(decimal), "-32768")]
		[NotifyParentProperty(true)]
		[AutoFormatDisable()]
		public decimal SynchronizedValue {
			get { return GetDecimalProperty("SynchronizedValue", DefaultSynchronizedValue); }
			set { SetDecimalProperty("SynchronizedValue", DefaultSynchronizedValue, value); }
		}
		[AutoFormatDisable()]
		[TypeConverter(typeof(ChartAxisValueTypeTypeConverter))]
		[Description("Gets or sets the type of values.")]
		[DefaultValue(typeof(object))]
		[NotifyParentProperty(true)]
		public Type ValueType {
			// typeof(object) is the default and means no type conversion is applied. Setting any
			// type reconverts the axis's existing values through RefreshValues.
			get { return (Type)GetObjectProperty("ValueType", typeof(object)); }
			set {
				SetObjectProperty("ValueType", typeof(object), value);
				RefreshValues();
			}
		}
		[NotifyParentProperty(true)]
		[Category(SR.PropertyCategory_Behavior)]
		[Description("Specifies whether to force the axis to start and end on ticks.")]
		[AutoFormatDisable]
		[DefaultValue(false)]
		[JsonBasicProperty]
		public bool EndOnTick {
			// Only sent to the client as a JSON flag; the server does not use it.
			get { return GetBoolProperty("EndOnTick", false); }
			set { SetBoolProperty("EndOnTick", false, value); }
		}
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Category(SR.PropertyCategory_Appearance)]
		[DefaultValue(MaxAutoBreakCountDefaultValue)]
		[Description("")]
		[AutoFormatDisable]
		public int MaxAutoBreakCount {
			get { return GetIntProperty("MaxAutoBreakCount", MaxAutoBreakCountDefaultValue); }
			set { SetIntProperty("MaxAutoBreakCount", MaxAutoBreakCountDefaultValue, value); }
		}
		[NotifyParentProperty(true)]
		[Category(SR.PropertyCategory_Appearance)]
		[Description("")]
		[AutoFormatDisable]
		[DefaultValue(false)]
		[JsonBasicProperty("autoBreaksEnabled")]
		public bool EnableAutoBreaks {
			get { return GetBoolProperty("EnableAutoBreaks", false); }
			set { SetBoolProperty("EnableAutoBreaks", false, value); }
		}
		[Localizable(false)]
		[AutoFormatDisable]
		[NotifyParentProperty(true)]
		[Browsable(false)]
		[DefaultValue("")]
		public string MaxValueString {
			// Write-only in practice: reading always gives String.Empty. Writing converts the text
			// with the current ValueType. If ValueType is set later to something other than
			// object, RefreshValues converts MaxValue again to the new type, so the order of the
			// two settings in markup does not matter for the final type.
			get { return String.Empty; }
			set { MaxValue = CommonUtils.ConvertToType(value, ValueType, false); }
		}
		[Browsable(false)]
		[AutoFormatDisable()]
		[DefaultValue("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string MinValueString {
			// Same pattern as MaxValueString: the getter returns String.Empty, and the setter
			// stores the converted value in MinValue.
			get { return String.Empty; }
			set { MinValue = CommonUtils.ConvertToType(value, ValueType, false); }
		}
		[Description("")]
		[DefaultValue(DefaultValueAxisDivisionFactor)]
		[NotifyParentProperty(true)]
		[JsonBasicProperty]
		[Category(SR.PropertyCategory_Layout)]
		[AutoFormatDisable]
		public int AxisDivisionFactor {
			get { return GetIntProperty("AxisDivisionFactor", DefaultValueAxisDivisionFactor); }
			set {
				// The division factor must be at least 1.
				CommonUtils.CheckNegativeOrZeroValue(value, "AxisDivisionFactor");
				SetIntProperty("AxisDivisionFactor", DefaultValueAxisDivisionFactor, value);
			}
		}
		/// <summary>
		/// Called from the ValueType setter after the base refresh. Constant lines and strips
		/// convert their own non-null values, so null entries are skipped and stay null.
		/// </summary>
		protected override void RefreshValues() {
			base.RefreshValues();
			foreach(BootstrapChartConstantLine constantLine in ConstantLineCollection) {
				if(constantLine.Value != null)
					constantLine.ConvertValue();
			}
			foreach(BootstrapChartStrip strip in StripCollection) {
				if(strip.StartValue != null)
					strip.ConvertStartValue();
				if(strip.EndValue != null)
					strip.ConvertEndValue();
			}
			// Bounds are left as they are while ValueType is object. With ValueType set to int,
			// for example, a MaxValue first stored as text is passed through ConvertToType with
			// int.
			if(MaxValue != null && ValueType != typeof(object))
				MaxValue = CommonUtils.ConvertToType(MaxValue, ValueType, false);
			if(MinValue != null && ValueType != typeof(object))
				MinValue = CommonUtils.ConvertToType(MinValue, ValueType, false);
		}
		/// <summary>
		/// Lets the base axis logic read the configured ValueType as the axis value type.
		/// </summary>
		protected internal override Type AxisValueType { get { return ValueType; } }
		/// <summary>
		/// Setting ValueType here calls RefreshValues. Any bounds, constant lines and strips
		/// already on this axis at that point are converted to the copied type.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var src = source as BootstrapChartValueAxis;
			if(src != null) {
				EndOnTick = src.EndOnTick;
				MultipleAxesSpacing = src.MultipleAxesSpacing;
				Name = src.Name;
				Pane = src.Pane;
				ShowZero = src.ShowZero;
				SynchronizedValue = src.SynchronizedValue;
				ValueType = src.ValueType;
				EnableAutoBreaks = src.EnableAutoBreaks;
				MaxAutoBreakCount = src.MaxAutoBreakCount;
				AxisDivisionFactor = src.AxisDivisionFactor;
			}
		}
		/// <summary>
		/// valueType is sent as the JSON counterpart of ValueType from GetJsonAxisValueType, with
		/// ChartDataType.Auto as the default paired with the entry.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("valueType",
				delegate { return GetJsonAxisValueType(ValueType); },
				ChartDataType.Auto));
		}
	}
	#endregion chart\chartaxis
	#region Polar Chart
	/// <summary>
	/// Base for polar chart axes. It holds the label settings, constant lines, strips and the
	/// constant line style, each created on first read and copied and tracked as a nested object.
	/// </summary>
	public class BootstrapPolarChartAxisSettingsBase : BootstrapChartCommonAxisSettings {
		BootstrapPolarChartAxisLabelSettings labelSettings;
		BootstrapChartConstantLineCollection constantLineCollection;
		BootstrapChartStripCollection stripCollection;
		ConstantLineCommonStyle constantLineStyle;
		public BootstrapPolarChartAxisSettingsBase() { }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable()]
		[Description("An object defining the label configuration options that are common for all axes in the Polar Chart widget.")]
		[Category(SR.PropertyCategory_Settings)]
		[NotifyParentProperty(true)]
		public BootstrapPolarChartAxisLabelSettings Label {
			// The label settings get this axis as their owner; ConstantLineStyle, by contrast, is
			// created without one.
			get {
				if(labelSettings == null)
					labelSettings = new BootstrapPolarChartAxisLabelSettings(this);
				return labelSettings;
			}
		}
		[NotifyParentProperty(true)]
		[Description("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable()]
		[JsonBasicProperty("constantLines")]
		[MergableProperty(false)]
		[Category(SR.PropertyCategory_Appearance)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public BootstrapChartConstantLineCollection ConstantLineCollection {
			// Created on first read with this axis as owner. The JsonBasicProperty name sends it
			// to the client as constantLines.
			get {
				if(constantLineCollection == null)
					constantLineCollection = new BootstrapChartConstantLineCollection(this);
				return constantLineCollection;
			}
		}
		[AutoFormatEnable()]
		[Category(SR.PropertyCategory_Appearance)]
		[JsonBasicProperty("strips")]
		[Description("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[MergableProperty(false)]
		public BootstrapChartStripCollection StripCollection {
			// Created on first read with this axis as owner and sent to the client as strips.
			get {
				if(stripCollection == null)
					stripCollection = new BootstrapChartStripCollection(this);
				return stripCollection;
			}
		}
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Description("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category(SR.PropertyCategory_Appearance)]
		[AutoFormatEnable()]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public ConstantLineCommonStyle ConstantLineStyle {
			get {
				if(constantLineStyle == null)
					constantLineStyle = new ConstantLineCommonStyle();
				return constantLineStyle;
			}
		}
		/// <summary>
		/// Each nested object copies from the source's matching object. Reading src's properties
		/// creates empty ones on the source too if they did not exist.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var src = source as BootstrapPolarChartAxisSettingsBase;
			if(src != null) {
				Label.Assign(src.Label);
				ConstantLineCollection.Assign(src.ConstantLineCollection);
				StripCollection.Assign(src.StripCollection);
				ConstantLineStyle.Assign(src.ConstantLineStyle);
			}
		}
		/// <summary>
		/// All four nested objects are added to the base list so their state is saved with view
		/// state. Calling the getters creates them, so an axis always holds these instances after
		/// view state handling.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				Label,
				StripCollection,
				ConstantLineCollection,
				ConstantLineStyle
			);
		}
	}
	#endregion
	#endregion classes
}
