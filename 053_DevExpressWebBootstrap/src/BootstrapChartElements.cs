/*
 * Defines three groups of chart options: point-label settings for a series, value error-bar
 * settings, and animation settings. Each group keeps its values as named slots in its
 * JsonProperties base. Every getter reads a slot with a default, and the matching setter writes
 * that slot with the same default. Assign copies all values from a source of the same class after
 * the base copy. The label settings also add hand-built JSON entries for the customizeText script
 * and a nested connector object, and they add their two lazily created format objects to the
 * view-state objects.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Design;
using System.Web.UI;
using System.Web.UI.Design;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Holds the label options for a series. Most values live in named property slots, but
	/// ArgumentFormat and Format are separate child objects that are created on first access and
	/// take part in view state.
	/// </summary>
	public class BootstrapChartSeriesLabelSettings : JsonProperties, IClientCustomModifier {
		/// <summary>
		/// Decimal cannot be a const or an attribute argument, so these are static readonly fields.
		/// The matching DefaultValue attributes repeat them as the string "0", and both must be
		/// changed together.
		/// </summary>
		internal static readonly decimal DefaultRadialOffset = 0m;
		internal static readonly decimal DefaultRotationAngle = 0m;
		internal const string DefaultCustomizeText = "";
		internal const bool DefaultConnectorVisible = false;
		internal const RelativePosition DefaultPosition = RelativePosition.NotSet;
		/// <summary>
		/// Both fields are null until their getter runs for the first time. Code inside this class
		/// should read the properties rather than the fields.
		/// </summary>
		BootstrapUIWidgetFormat argumentFormat;
		BootstrapUIWidgetFormat format;
		public BootstrapChartSeriesLabelSettings(IPropertiesOwner owner) : base(owner) { }
		[
		AutoFormatEnable,
		JsonBasicProperty,
		Description("Formats the point argument before it will be displayed in the point label."),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public BootstrapUIWidgetFormat ArgumentFormat {
			// The property has no setter, so callers configure the same instance in place. Assign
			// copies into this instance rather than replacing it.
			get {
				if(argumentFormat == null)
					argumentFormat = new BootstrapUIWidgetFormat();
				return argumentFormat;
			}
		}
		[
		NotifyParentProperty(true),
		Description("Customizes the text displayed by point labels on the client side."),
		DefaultValue(DefaultCustomizeText),
		Localizable(false),
		AutoFormatDisable,
		Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.SRAssemblyBootstrapDesignFull, typeof(UITypeEditor))
		]
		public string OnClientCustomizeText {
			// The stored text is client-side script. CollectCustomProperties wraps it in a
			// JSONScriptValue instead of emitting it as a quoted string.
			get { return GetStringProperty("OnClientCustomizeText", DefaultCustomizeText); }
			set { SetStringProperty("OnClientCustomizeText", DefaultCustomizeText, value); }
		}
		[
		Description("Formats the point value before it will be displayed in the point label."),
		NotifyParentProperty(true),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		JsonBasicProperty
		]
		public BootstrapUIWidgetFormat Format {
			get {
				if(format == null)
					format = new BootstrapUIWidgetFormat();
				return format;
			}
		}
		[
		Description("Specifies whether to display point labels inside or outside of series points."),
		Localizable(false),
		DefaultValue(DefaultPosition),
		NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty
		]
		public RelativePosition Position {
			// The value is kept untyped in the slot and cast back to RelativePosition here. It
			// stays NotSet until a value is assigned.
			get { return (RelativePosition)GetEnumProperty("Position", DefaultPosition); }
			set { SetEnumProperty("Position", DefaultPosition, value); }
		}
		[
		JsonBasicProperty,
		DefaultValue(typeof(decimal), "0"),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Description("Gets or sets a value that specifies how to shift labels from their initial position in a radial direction in pixels.")
		]
		public decimal RadialOffset {
			get { return GetDecimalProperty("RadialOffset", DefaultRadialOffset); }
			set { SetDecimalProperty("RadialOffset", DefaultRadialOffset, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(typeof(decimal), "0"),
		Description("Gets or sets the angle of rotation applied to point labels."),
		AutoFormatDisable,
		JsonBasicProperty
		]
		public decimal RotationAngle {
			get { return GetDecimalProperty("RotationAngle", DefaultRotationAngle); }
			set { SetDecimalProperty("RotationAngle", DefaultRotationAngle, value); }
		}
		[
		Description("Gets or sets a value specifying the visibility of point labels."),
		DefaultValue(false),
		NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty
		]
		public bool Visible {
			// The default is the literal false in the getter, the setter and the attribute, so all
			// three must agree if it changes.
			get { return GetBoolProperty("Visible", false); }
			set { SetBoolProperty("Visible", false, value); }
		}
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		Description("Gets or sets a value specifying the visibility of connectors between series points and their labels."),
		DefaultValue(DefaultConnectorVisible)
		]
		public virtual bool ConnectorVisible {
			// This property has no JsonBasicProperty mark. It reaches the client only as
			// connector.visible, through the nested entry added in CollectCustomProperties.
			get { return GetBoolProperty("ConnectorVisible", DefaultConnectorVisible); }
			set { SetBoolProperty("ConnectorVisible", DefaultConnectorVisible, value); }
		}
		[
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to the label's text."),
		DefaultValueAttribute(""),
		NotifyParentProperty(true),
		Localizable(false)
		]
		public virtual string TextCssClass {
			get { return GetStringProperty("TextCssClass", ""); }
			set { SetStringProperty("TextCssClass", "", value); }
		}
		[
		Description("Specifies the name of the CSS class applied to the rectangle that limits the series label."),
		NotifyParentProperty(true),
		AutoFormatEnable,
		DefaultValue(""),
		Localizable(false)
		]
		public virtual string RectCssClass {
			get { return GetStringProperty("RectCssClass", ""); }
			set { SetStringProperty("RectCssClass", "", value); }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a label connector element."),
		DefaultValue(""),
		NotifyParentProperty(true),
		Localizable(false),
		AutoFormatEnable
		]
		public virtual string ConnectorCssClass {
			get { return GetStringProperty("ConnectorCssClass", ""); }
			set { SetStringProperty("ConnectorCssClass", "", value); }
		}
		/// <summary>
		/// The base copy runs first. If the source is some other PropertiesBase type, only that
		/// base copy happens. Scalar values go through this class's setters, while the two format
		/// objects are filled through their own Assign, so existing references to them stay valid.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartSeriesLabelSettings sourceT = source as BootstrapChartSeriesLabelSettings;
			if(sourceT != null) {
				ArgumentFormat.Assign(sourceT.ArgumentFormat);
				OnClientCustomizeText = sourceT.OnClientCustomizeText;
				Format.Assign(sourceT.Format);
				Position = sourceT.Position;
				RadialOffset = sourceT.RadialOffset;
				RotationAngle = sourceT.RotationAngle;
				Visible = sourceT.Visible;
				ConnectorVisible = sourceT.ConnectorVisible;
				TextCssClass = sourceT.TextCssClass;
				RectCssClass = sourceT.RectCssClass;
				ConnectorCssClass = sourceT.ConnectorCssClass;
			}
		}
		/// <summary>
		/// Adds entries that are built by hand on top of whatever the base collects. customizeText
		/// is an anonymous delegate, so it reads OnClientCustomizeText when the delegate is
		/// invoked, not when the entry is added.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeText",
				delegate {
					return new JSONScriptValue(OnClientCustomizeText);
				}, GetDefaultCustomizeTextScript()));
			// Produces a nested object of the form connector: { visible: ConnectorVisible }, with
			// false as the accompanying value.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("connector", new JsonNestedProperties(new List<JsonPropertyInfo>() {
				new JsonPropertyInfo("visible", delegate { return ConnectorVisible; }, false)
			})));
		}
		/// <summary>
		/// Virtual hook that lets derived label settings supply another default script. This class
		/// returns an empty script.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeTextScript() {
			return new JSONScriptValue("");
		}
		/// <summary>
		/// Reading ArgumentFormat and Format here creates them if they were never touched. Their
		/// state is then merged with the base list, so view state covers both child objects.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), ArgumentFormat, Format);
		}
		#region IClientCustomModifier
		/// <summary>
		/// Returns "pointInfo" whatever eventName is passed, so every client handler on these
		/// settings gets an argument with that name.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			return "pointInfo";
		}
		#endregion
	}
	/// <summary>
	/// Holds the error-bar options for a series. The two field-name properties use the schema
	/// converter, which reaches the data source through IDataSourceViewSchemaAccessor on the owner.
	/// </summary>
	public class BootstrapChartValueErrorBarSettings : JsonProperties, IDataSourceViewSchemaAccessor {
		/// <summary>
		/// Stored as static readonly because decimal cannot be const. The attribute on Value
		/// repeats it as the string "1".
		/// </summary>
		internal static readonly decimal DefaultValue = 1m;
		internal const int DefaultEdgeLength = 8;
		internal const ChartValueErrorBarType DefaultType = ChartValueErrorBarType.Auto;
		internal const ChartValueErrorBarDisplayMode DefaultDisplayMode = ChartValueErrorBarDisplayMode.Auto;
		public BootstrapChartValueErrorBarSettings(IPropertiesOwner owner) : base(owner) { }
		[
		JsonBasicProperty,
		NotifyParentProperty(true),
		AutoFormatDisable,
		Description("Specifies whether error bars must be displayed in full or partially."),
		DefaultValue(DefaultDisplayMode),
		Localizable(false)
		]
		public ChartValueErrorBarDisplayMode DisplayMode {
			get { return (ChartValueErrorBarDisplayMode)GetEnumProperty("DisplayMode", DefaultDisplayMode); }
			set { SetEnumProperty("DisplayMode", DefaultDisplayMode, value); }
		}
		[
		Description("Specifies the length of the lines that indicate the error bar edges."),
		JsonBasicProperty,
		DefaultValue(DefaultEdgeLength),
		AutoFormatDisable,
		NotifyParentProperty(true)
		]
		public int EdgeLength {
			get { return GetIntProperty("EdgeLength", DefaultEdgeLength); }
			set {
				// The check runs before the slot is written. Assign goes through this setter too,
				// so copied values face the same check.
				CommonUtils.CheckNegativeValue(value, "EdgeLength");
				SetIntProperty("EdgeLength", DefaultEdgeLength, value);
			}
		}
		[
		JsonBasicProperty,
		DefaultValue(""),
		AutoFormatDisable,
		NotifyParentProperty(true),
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Localizable(false),
		Description("Specifies which data field provides high error values.")
		]
		public string HighValueField {
			// Holds the name of a data field, not a value. DataSourceViewSchemaConverter offers
			// the choices at design time through the schema accessor below.
			get { return GetStringProperty("HighValueField", ""); }
			set { SetStringProperty("HighValueField", "", value); }
		}
		[
		Localizable(false),
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValueAttribute(""),
		Description("Specifies which data field provides low error values.")
		]
		public string LowValueField {
			get { return GetStringProperty("LowValueField", ""); }
			set { SetStringProperty("LowValueField", "", value); }
		}
		[
		Description("Specifies how error bar values must be calculated."),
		JsonBasicProperty,
		Localizable(false),
		DefaultValue(DefaultType),
		NotifyParentProperty(true),
		AutoFormatDisable
		]
		public ChartValueErrorBarType Type {
			get { return (ChartValueErrorBarType)GetEnumProperty("Type", DefaultType); }
			set { SetEnumProperty("Type", DefaultType, value); }
		}
		[
		DefaultValue(typeof(decimal), "1"),
		JsonBasicProperty,
		Description("Specifies the value to be used for generating error bars."),
		NotifyParentProperty(true),
		AutoFormatDisable
		]
		public decimal Value {
			get { return GetDecimalProperty("Value", DefaultValue); }
			set { SetDecimalProperty("Value", DefaultValue, value); }
		}
		[
		Description("Specifies the name of a CSS class applied to the error bar."),
		NotifyParentProperty(true),
		Localizable(false),
		DefaultValue(""),
		AutoFormatEnable
		]
		public virtual string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartValueErrorBarSettings sourceT = source as BootstrapChartValueErrorBarSettings;
			if(sourceT != null) {
				DisplayMode = sourceT.DisplayMode;
				EdgeLength = sourceT.EdgeLength;
				HighValueField = sourceT.HighValueField;
				LowValueField = sourceT.LowValueField;
				Type = sourceT.Type;
				Value = sourceT.Value;
				CssClass = sourceT.CssClass;
			}
		}
		#region IDataSourceViewSchemaAccessor Members
		object IDataSourceViewSchemaAccessor.DataSourceViewSchema {
			// Both accessors forward to Owner through a cast. An owner that does not implement the
			// interface raises InvalidCastException here, and a null owner raises
			// NullReferenceException.
			get { return ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema; }
			set { ((IDataSourceViewSchemaAccessor)Owner).DataSourceViewSchema = value; }
		}
		#endregion
	}
	/// <summary>
	/// Holds the animation options. Both integer settings are checked in their setters with
	/// CheckNegativeOrZeroValue, while EdgeLength above uses CheckNegativeValue.
	/// </summary>
	public class BootstrapChartAnimationSettings : JsonProperties {
		internal const int DefaultDuration = 1000;
		internal const int DefaultMaxPointCountSupported = 300;
		public BootstrapChartAnimationSettings(IPropertiesOwner owner) : base(owner) { }
		[
		AutoFormatDisable,
		JsonBasicProperty,
		Description("Specifies how long the animation runs in milliseconds."),
		DefaultValue(DefaultDuration),
		NotifyParentProperty(true)
		]
		public int Duration {
			get { return GetIntProperty("Duration", DefaultDuration); }
			set {
				// Per its description the value is in milliseconds, so the default of 1000 is one
				// second.
				CommonUtils.CheckNegativeOrZeroValue(value, "Duration");
				SetIntProperty("Duration", DefaultDuration, value);
			}
		}
		[
		DefaultValue(VizAnimationEasing.EaseOutCubic),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Localizable(false),
		Description("Specifies the easing function of the animation."),
		AutoFormatDisable
		]
		public VizAnimationEasing Easing {
			// EaseOutCubic is written out in the attribute, the getter and the setter. Keep all
			// three the same.
			get { return (VizAnimationEasing)GetEnumProperty("Easing", VizAnimationEasing.EaseOutCubic); }
			set { SetEnumProperty("Easing", VizAnimationEasing.EaseOutCubic, value); }
		}
		[
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Enables the animation in the widget."),
		DefaultValue(true),
		NotifyParentProperty(true)
		]
		public bool Enabled {
			get { return GetBoolProperty("Enabled", true); }
			set { SetBoolProperty("Enabled", true, value); }
		}
		[
		AutoFormatDisable,
		JsonBasicProperty,
		Description("Specifies how many series points the widget should have before the animation will be disabled."),
		DefaultValue(DefaultMaxPointCountSupported),
		NotifyParentProperty(true)
		]
		public int MaxPointCountSupported {
			// Per its description, this is the point count at which the widget disables animation.
			// For example, under the default of 300, a series with more points would show no
			// animation.
			get { return GetIntProperty("MaxPointCountSupported", DefaultMaxPointCountSupported); }
			set {
				CommonUtils.CheckNegativeOrZeroValue(value, "MaxPointCountSupported");
				SetIntProperty("MaxPointCountSupported", DefaultMaxPointCountSupported, value);
			}
		}
		/// <summary>
		/// Every value is copied through the setters above, so the same checks run on copied
		/// Duration and MaxPointCountSupported values. A source of another type gets only the base
		/// copy.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartAnimationSettings sourceT = source as BootstrapChartAnimationSettings;
			if(sourceT != null) {
				Duration = sourceT.Duration;
				Easing = sourceT.Easing;
				Enabled = sourceT.Enabled;
				MaxPointCountSupported = sourceT.MaxPointCountSupported;
			}
		}
	}
}
