/*
 * Defines a server-side Bootstrap sparkline control and the classes that support it. Each public
 * setting is kept in the control's property state through Get/Set helpers, each with its own
 * default. The settings reach the client object "dx.BootstrapClientSparkline" as JSON options,
 * either through JsonBasicProperty attributes or, for colors, through CollectCustomProperties. At
 * runtime the control registers the DevExtreme sparkline script and adds a child control that
 * renders the root div with its CSS classes. Tooltip settings, client event names and a spin-edit
 * CSS class set are declared alongside it.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Design;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.ComponentModel.Design;
using DevExpress.Web;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
using DevExpress.Utils.Design;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	#region BootstrapSparkline
	/// <summary>
	/// The designer is named by an assembly-qualified string, so the type is loaded from the design
	/// assembly by name rather than linked when this assembly is compiled.
	/// </summary>
	[ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapSparkline.bmp")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapSparklineDesigner, " + AssemblyInfo.SRAssemblyBootstrapDesignFull)]
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	[DXWebToolboxItem(true), ToolboxTabName(AssemblyInfo.DXTabBootstrapControls)]
	[DXClientDocumentationProviderWeb("BootstrapSparkline")]
	public class BootstrapSparkline : BootstrapWebClientUIWidget {
		internal const string DesignTimeImagesResourcePath = "DevExpress.Web.Bootstrap.DesignTimeImages.";
		internal const string DesignTimeIconName = "BootstrapSparklineDesignTimeIcon";
		/// <summary>
		/// The three constants join into one resource name,
		/// "DevExpress.Web.Bootstrap.DesignTimeImages.BootstrapSparklineDesignTimeIcon.png", so the
		/// path prefix must end with a dot.
		/// </summary>
		internal const string DesignTimeIconFullName = DesignTimeImagesResourcePath + DesignTimeIconName + ".png";
		/// <summary>
		/// RegisterIncludeScripts registers this embedded script so the client sparkline class is
		/// available on the page.
		/// </summary>
		protected internal const string BSSparklineScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DevExtreme.Sparkline.js"; 
		/// <summary>
		/// These defaults are used both by the DefaultValue attributes and by the getters and
		/// setters, so a default changed in one place keeps the designer and the stored state in
		/// agreement.
		/// </summary>
		private const string ArgumentFieldDefaultValue = "arg";
		private const string ValueFieldDefaultValue = "val";
		private const int LineWidthDefaultValue = 2;
		private const int PointSizeDefaultValue = 4;
		private const SparklinePointSymbol PointSymbolDefaultValue = SparklinePointSymbol.Circle;
		private const SparklineType TypeDefaultValue = SparklineType.Line;
		private const double WinLossThresholdDefaultValue = 0.0;
		[
		DefaultValue(ArgumentFieldDefaultValue),
		Localizable(false), JsonBasicProperty(),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public string ArgumentField {
			// The state key, the getter default and the setter default must match. If they don't,
			// a stored value is read back under a different key or compared against a different
			// default.
			get { return GetStringProperty("ArgumentField", ArgumentFieldDefaultValue); }
			set { SetStringProperty("ArgumentField", ArgumentFieldDefaultValue, value); }
		}
		[
		DefaultValue(ValueFieldDefaultValue),
		Localizable(false), JsonBasicProperty(),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public string ValueField {
			get { return GetStringProperty("ValueField", ValueFieldDefaultValue); }
			set { SetStringProperty("ValueField", ValueFieldDefaultValue, value); }
		}
		[
		DefaultValue(false),
		JsonBasicProperty(),
		DXCategory(CategoryName.Appearance),
		Description(""),
		AutoFormatDisable()
		]
		public bool IgnoreEmptyPoints {
			get { return GetBoolProperty("IgnoreEmptyPoints", false); }
			set { SetBoolProperty("IgnoreEmptyPoints", false, value); }
		}
		[
		DefaultValue(LineWidthDefaultValue),
		JsonBasicProperty(),
		DXCategory(CategoryName.Appearance),
		Description(""),
		AutoFormatDisable()
		]
		public int LineWidth {
			get { return GetIntProperty("LineWidth", LineWidthDefaultValue); }
			set { SetIntProperty("LineWidth", LineWidthDefaultValue, value); }
		}
		[
		JsonBasicProperty(),
		DXCategory(CategoryName.Misc),
		Description(""),
		AutoFormatDisable()
		]
		public double? MaxValue {
			// The default is null, so an unset bound reads as null. The cast to double? works
			// because the stored object is either null or a boxed double.
			get { return (double?)GetObjectProperty("MaxValue", null); }
			set { SetObjectProperty("MaxValue", null, value); }
		}
		[
		JsonBasicProperty(),
		DXCategory(CategoryName.Misc),
		Description(""),
		AutoFormatDisable()
		]
		public double? MinValue {
			get { return (double?)GetObjectProperty("MinValue", null); }
			set { SetObjectProperty("MinValue", null, value); }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DXCategory(CategoryName.ClientSide),
		Description(""),
		AutoFormatDisable()
		]
		public new BootstrapSparklineClientSideEvents ClientSideEvents { get { return (BootstrapSparklineClientSideEvents)base.ClientSideEvents; } }
		[
		DefaultValue(PointSizeDefaultValue),
		JsonBasicProperty(),
		DXCategory(CategoryName.Appearance),
		Description(""),
		AutoFormatDisable()
		]
		public int PointSize {
			get { return GetIntProperty("PointSize", PointSizeDefaultValue); }
			set { SetIntProperty("PointSize", PointSizeDefaultValue, value); }
		}
		[
		DefaultValue(SparklinePointSymbol.Circle),
		JsonBasicProperty(),
		DXCategory(CategoryName.Appearance),
		Description(""),
		AutoFormatDisable()
		]
		public SparklinePointSymbol PointSymbol {
			get { return (SparklinePointSymbol)GetEnumProperty("PointSymbol", SparklinePointSymbol.Circle); }
			set { SetEnumProperty("PointSymbol", SparklinePointSymbol.Circle, value); }
		}
		[
		DefaultValue(true),
		JsonBasicProperty(),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public bool ShowFirstLast {
			get { return GetBoolProperty("ShowFirstLast", true); }
			set { SetBoolProperty("ShowFirstLast", true, value); }
		}
		[
		DefaultValue(false),
		JsonBasicProperty(),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public bool ShowMinMax {
			get { return GetBoolProperty("ShowMinMax", false); }
			set { SetBoolProperty("ShowMinMax", false, value); }
		}
		[
		DefaultValue(SparklineType.Line),
		JsonBasicProperty(),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public SparklineType Type {
			get { return (SparklineType)GetEnumProperty("Type", SparklineType.Line); }
			set { SetEnumProperty("Type", SparklineType.Line, value); }
		}
		/// <summary>
		/// The explicit name "winlossThreshold" replaces the JSON option name for this property.
		/// The other basic properties pass no name to the attribute.
		/// </summary>
		[
		DefaultValue(WinLossThresholdDefaultValue),
		JsonBasicProperty("winlossThreshold"),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatDisable()
		]
		public double WinLossThreshold {
			// The default is a boxed 0.0, so the cast to a non-nullable double always has a value
			// to unbox, even when nothing is stored.
			get { return (double)GetObjectProperty("WinLossThreshold", WinLossThresholdDefaultValue); }
			set { SetObjectProperty("WinLossThreshold", WinLossThresholdDefaultValue, value); }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DXCategory(CategoryName.Settings),
		Description(""),
		AutoFormatEnable()
		]
		public SparklineToolTipSettings SettingsToolTip { get { return (SparklineToolTipSettings)SettingsToolTipInternal; } }
		[
		DefaultValue(""), Localizable(false),
		DXCategory(CategoryName.ClientSide),
		Description(""),
		AutoFormatDisable()
		]
		public new string ClientInstanceName {
			// The property is redeclared only to attach its own attributes. Reads and writes go
			// straight to ClientInstanceNameInternal.
			get { return ClientInstanceNameInternal; }
			set { ClientInstanceNameInternal = value; }
		}
		/// <summary>
		/// The color properties carry no JsonBasicProperty attribute. CollectCustomProperties
		/// writes them to JSON instead, and Color.Empty is the value for an unset color.
		/// </summary>
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color BarNegativeColor {
			get { return (Color)GetObjectProperty("BarNegativeColor", Color.Empty); }
			set { SetObjectProperty("BarNegativeColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color BarPositiveColor {
			get { return (Color)GetObjectProperty("BarPositiveColor", Color.Empty); }
			set { SetObjectProperty("BarPositiveColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color FirstLastColor {
			get { return (Color)GetObjectProperty("FirstLastColor", Color.Empty); }
			set { SetObjectProperty("FirstLastColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color LineColor {
			get { return (Color)GetObjectProperty("LineColor", Color.Empty); }
			set { SetObjectProperty("LineColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color LossColor {
			get { return (Color)GetObjectProperty("LossColor", Color.Empty); }
			set { SetObjectProperty("LossColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color WinColor {
			get { return (Color)GetObjectProperty("WinColor", Color.Empty); }
			set { SetObjectProperty("WinColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color MaxColor {
			get { return (Color)GetObjectProperty("MaxColor", Color.Empty); }
			set { SetObjectProperty("MaxColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color MinColor {
			get { return (Color)GetObjectProperty("MinColor", Color.Empty); }
			set { SetObjectProperty("MinColor", Color.Empty, value); }
		}
		[
		DefaultValue(typeof(Color), ""),
		TypeConverter(typeof(WebColorConverter)),
		Localizable(false),
		DXCategory("Apearance"),
		Description(""),
		AutoFormatDisable()
		]
		public Color PointColor {
			get { return (Color)GetObjectProperty("PointColor", Color.Empty); }
			set { SetObjectProperty("PointColor", Color.Empty, value); }
		}
		/// <summary>
		/// A new CSS class set is built for this control on each call.
		/// </summary>
		protected override BootstrapUIWidgetCssClasses GetCssClasses() {
			return new BootstrapUIWidgetCssClasses(this);
		}
		protected override BootstrapUIWidgetTooltipSettings CreateTooltipSettings() { return new SparklineToolTipSettings(); }
		protected override ClientSideEventsBase CreateClientSideEvents() { return new BootstrapSparklineClientSideEvents(); }
		protected override string GetClientObjectClassName() { return "dx.BootstrapClientSparkline"; }
		/// <summary>
		/// SettingsToolTip is merged into the base list so its view state is tracked, saved and
		/// loaded together with the control's own state.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { SettingsToolTip });
		}
		/// <summary>
		/// The base scripts are registered before the sparkline script, which keeps them ahead of
		/// it in the include order.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(BootstrapSparkline), BSSparklineScriptResourceName);
		}
		/// <summary>
		/// The child control is added only outside design mode, so the designer never creates the
		/// rendering div.
		/// </summary>
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			if(!DesignMode) {
				Controls.Add(new BootstrapSparklineInternalControl(this));
			}
		}
		/// <summary>
		/// The nine color options are appended after the base entries under lower-camel client
		/// names. Each passes "" as its default string to the shared color helper.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("barNegativeColor", BarNegativeColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("barPositiveColor", BarPositiveColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("firstLastColor", FirstLastColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("lineColor", LineColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("lossColor", LossColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("winColor", WinColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("maxColor", MaxColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("minColor", MinColor, ""));
			jsonPropertiesInfo.Add(CreateJsonPropertyInfoForColor("pointColor", PointColor, ""));
		}
	}
	#endregion
	#region ClientSideEvents
	/// <summary>
	/// Client-side handlers are stored as strings keyed by event name. AddEventNames adds three
	/// names to those from the base class.
	/// </summary>
	public class BootstrapSparklineClientSideEvents : BootstrapUIWidgetClientSideEventsBase {
		private const string TooltipShownEventName = "TooltipShown";
		private const string TooltipHiddenEventName = "TooltipHidden";
		private const string OptionChangedEventName = "OptionChanged";
		[
		DefaultValue(""),
		Localizable(false), NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebDesignFull, "System.Drawing.Design.UITypeEditor,System.Drawing"),
		Description(""),
		]
		public string OptionChanged {
			get { return GetEventHandler(OptionChangedEventName); }
			set { SetEventHandler(OptionChangedEventName, value); }
		}
		[
		DefaultValue(""),
		Localizable(false), NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebDesignFull, "System.Drawing.Design.UITypeEditor,System.Drawing"),
		Description(""),
		]
		public string TooltipHidden {
			get { return GetEventHandler(TooltipHiddenEventName); }
			set { SetEventHandler(TooltipHiddenEventName, value); }
		}
		[
		DefaultValue(""),
		Localizable(false), NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebDesignFull, "System.Drawing.Design.UITypeEditor,System.Drawing"),
		Description(""),
		]
		public string TooltipShown {
			get { return GetEventHandler(TooltipShownEventName); }
			set { SetEventHandler(TooltipShownEventName, value); }
		}
		/// <summary>
		/// The base event names are added first, then TooltipShown, TooltipHidden and
		/// OptionChanged, in that order.
		/// </summary>
		protected override void AddEventNames(List<string> names) {
			base.AddEventNames(names);
			names.Add(TooltipShownEventName);
			names.Add(TooltipHiddenEventName);
			names.Add(OptionChangedEventName);
		}
	}
	#endregion
	#region BootstrapSparklineInternalControl
	/// <summary>
	/// Renders the sparkline's root div at runtime and copies the owning control's attributes,
	/// visibility and CSS classes onto it.
	/// </summary>
	class BootstrapSparklineInternalControl : ASPxInternalWebControl {
		internal const string SparklineSystemCssClass = "dxbs-sparkline";
		/// <summary>
		/// Set once in the constructor. PrepareControlHierarchy reads every setting from this
		/// owning control.
		/// </summary>
		BootstrapSparkline sparkline = null;
		public BootstrapSparklineInternalControl(BootstrapSparkline sparkline) : base() {
			this.sparkline = sparkline;
		}
		/// <summary>
		/// Classes are appended in this order: the system class "dxbs-sparkline", the disabled
		/// class when needed, the touch widget container class, and last the user's CssClass.
		/// Visibility follows sparkline.IsClientVisible().
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(!DesignMode) {
				RenderUtils.AssignAttributes(sparkline, this);
				RenderUtils.SetVisibility(this, sparkline.IsClientVisible(), true);
				RenderUtils.AppendDefaultDXClassName(this, SparklineSystemCssClass);
				// The disabled class is added when the owning sparkline is disabled.
				if(!sparkline.Enabled) 
					RenderUtils.AppendDefaultDXClassName(this, DXCssClasses.Disabled);
				RenderUtils.AppendDefaultDXClassName(this, BootstrapTouchUICssClasses.WidgetContainer);
				RenderUtils.AppendDefaultDXClassName(this, sparkline.CssClass);
			}
		}
		/// <summary>
		/// The control reports a root tag, and TagKey makes that tag a div.
		/// </summary>
		protected override bool HasRootTag() { return true; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
	}
	#endregion
	#region SparklineToolTipSettings
	/// <summary>
	/// Holds the tooltip's format, font and color on top of the base tooltip settings. Its nested
	/// objects are merged into view state and copied by Assign.
	/// </summary>
	public class SparklineToolTipSettings : BootstrapUIWidgetTooltipSettings {
		 /// <summary>
		 /// This string is parsed into a Color on each read and write. It is also passed as the
		 /// JSON default for the color option.
		 /// </summary>
		 internal const string ColorDefaultValue = "#ffffff";
		 BootstrapUIWidgetFormat format = null;
		 BootstrapUIWidgetFont font = null;
		 [
		 DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		 AutoFormatEnable(), NotifyParentProperty(true),
		 Description(""),
		 JsonBasicProperty(),
		 PersistenceMode(PersistenceMode.InnerProperty)
		 ]
		 public BootstrapUIWidgetFormat Format {
			 // The format object is created on first access, so the getter never returns null.
			 // Reading the property for state management or Assign is enough to create it.
			 get {
				 if(format == null)
					 format = new BootstrapUIWidgetFormat();
				 return format;
			 }
		 }
		 [
		 NotifyParentProperty(true),
		 Description(""),
		 DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		 AutoFormatEnable(),
		 JsonBasicProperty(),
		 PersistenceMode(PersistenceMode.InnerProperty)
		 ]
		 public BootstrapUIWidgetFont Font {
			 // The font object is created lazily in the same way as Format, and callers can rely
			 // on a non-null object.
			 get {
				 if(font == null)
					 font = new BootstrapUIWidgetFont();
				 return font;
			 }
		 }
		 [
		 DefaultValue(typeof(Color), SparklineToolTipSettings.ColorDefaultValue),
		 TypeConverter(typeof(WebColorConverter)),
		 Localizable(false),
		 DXCategory("Apearance"),
		 Description(""),
		 NotifyParentProperty(true),
		 AutoFormatDisable()
		 ]
		 public Color Color {
			 // The getter and setter must use the same key string, including its trailing space,
			 // or a stored color would never be read back.
			 get { return (Color)GetObjectProperty("Color ", ColorUtils.ParseColor(ColorDefaultValue)); }
			 set { SetObjectProperty("Color ", ColorUtils.ParseColor(ColorDefaultValue), value); }
		 }
		 /// <summary>
		 /// The color goes out as the "color" option after the base entries, with "#ffffff" as its
		 /// default string.
		 /// </summary>
		 public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			 base.CollectCustomProperties(jsonPropertiesInfo);
			 jsonPropertiesInfo.Add(BootstrapWebClientUIWidget.CreateJsonPropertyInfoForColor("color", Color, ColorDefaultValue));
		 }
		/// <summary>
		/// Reading Format and Font here creates them if needed, so both always take part in
		/// view-state tracking.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			 return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Format, Font });
		 }
		/// <summary>
		/// Base settings are always copied. Format, Font and Color are copied only when the source
		/// is a SparklineToolTipSettings, so any other source leaves them unchanged.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			 base.Assign(source);
			 SparklineToolTipSettings source1 = source as SparklineToolTipSettings;
			 if(source1 != null) {
				 // Format and Font are copied into the existing objects rather than replaced,
				 // which keeps the instances already registered for state management.
				 Format.Assign(source1.Format);
				 Font.Assign(source1.Font);
				 Color = source1.Color;
			 }
		 }
	}
	#endregion
	#region settings classes
	/// <summary>
	/// CSS class names for a spin edit. Control maps to the base SpinEdit class, and the icon
	/// properties are redeclared with their own designer attributes.
	/// </summary>
	public class BootstrapSpinEditCssClasses : BootstrapButtonEditCssClasses {
		public BootstrapSpinEditCssClasses(ASPxWebControl control) : base(control) { }
		[
		DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable(),
		Description("Gets or sets the name of a CSS class applied to the Spin Edit control's root element.")
		]
		public override string Control {
			// Reading or setting Control reads or writes base.SpinEdit, so both names always hold
			// the same value.
			get { return base.SpinEdit; }
			set { base.SpinEdit = value; }
		}
		[
		DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable(),
		Description("The CSS class of an icon displayed by the increment button.")
		]
		public string IconIncrement {
			// The redeclared property adds only attributes. Its value is stored by the base
			// IconIncrement.
			get { return base.IconIncrement; }
			set { base.IconIncrement = value; }
		}
		[
		DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable(),
		Description("The CSS class of an icon displayed by the decrement button.")
		]
		public string IconDecrement {
			// The value is stored by the base IconDecrement, and this declaration adds only
			// designer metadata.
			get { return base.IconDecrement; }
			set { base.IconDecrement = value; }
		}
		[
		DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable(),
		Description("The CSS class of an icon displayed by the large increment button.")
		]
		public string IconLargeIncrement {
			// Reads and writes are forwarded to base.IconLargeIncrement without change.
			get { return base.IconLargeIncrement; }
			set { base.IconLargeIncrement = value; }
		}
		[
		DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable(),
		Description("The CSS class of an icon displayed by the large decrement button.")
		]
		public string IconLargeDecrement {
			// Reads and writes are forwarded to base.IconLargeDecrement without change.
			get { return base.IconLargeDecrement; }
			set { base.IconLargeDecrement = value; }
		}
	}
	#endregion
}
