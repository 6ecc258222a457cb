/*
 * Defines server-side settings objects for chart axis labels, data preparation and the chart
 * legend. Each derives from JsonProperties and reads and writes its values through Get/Set helpers
 * keyed by the property name, passing a default each time. Attribute-marked properties are
 * serialized by the base class, while client callback strings and the sorting method are added by
 * hand in CollectCustomProperties as entries whose lambdas read the current value when invoked.
 * Assign copies a same-typed source's settings through the public setters, so setter checks also
 * apply to copied values. A control builder moves the SortingMethod markup attribute to
 * SortingMethodString before normal initialization, so markup text is parsed into a bool or kept
 * as a string.
 */
namespace DevExpress.Web.Bootstrap
{
	using System;
	using System.Collections.Generic;
	using System.Linq;
	using System.Collections;
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Web.UI.HtmlControls;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;
	using DevExpress.Utils;
	/// <summary>
	/// Label settings for one chart axis, exposed to the client as an options object; as an
	/// IClientCustomModifier it names the argument of its client handlers "arg".
	/// </summary>
	public class BootstrapChartAxisLabelSettings : JsonProperties, IClientCustomModifier {
		/// <summary>
		/// The empty string is both the getter default of the two callback properties and the
		/// script that GetDefaultCustomizeFunctionScript wraps as their entry default, so the two
		/// stay aligned.
		/// </summary>
		internal const string DefaultCustomizeFunction = "";
		/// <summary>
		/// Kept as a decimal field; the DefaultValue attribute on RotationAngle restates it as
		/// typeof(decimal) with the text "90" because an attribute argument cannot be a decimal
		/// value.
		/// </summary>
		internal static readonly decimal DefaultRotationAngle = 90;
		internal const int DefaultIndentFromAxis = 10;
		internal const int DefaultStaggeringSpacing = 5;
		internal const OverlappingBehavior DefaultOverlappingBehavior = OverlappingBehavior.Hide;
		internal const AxisLabelDisplayMode DefaultDisplayMode = AxisLabelDisplayMode.Standard;
		#region pInternal
		/// <summary>
		/// Lazily created by the Format getter and held as a nested object rather than a keyed
		/// value, which is why it is listed separately in GetStateManagedObjects and copied with
		/// its own Assign.
		/// </summary>
		BootstrapUIWidgetFormat format;
		#endregion
		public BootstrapChartAxisLabelSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[
		 AutoFormatDisable,
		 NotifyParentProperty(true),
		 DefaultValue(""),
		 Localizable(false),
		 Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.SRAssemblyBootstrapDesign, typeof(System.Drawing.Design.UITypeEditor)),
		 Description("Specifies the hint that appears when a user points to an axis label.")
		]
		public string OnClientCustomizeHint {
			// This property has no JsonBasicProperty, so it reaches the client only through the
			// "customizeHint" entry added in CollectCustomProperties.
			get { return GetStringProperty("OnClientCustomizeHint", DefaultCustomizeFunction); }
			set { SetStringProperty("OnClientCustomizeHint", DefaultCustomizeFunction, value); }
		}
		[
		DefaultValue(""),
		 Localizable(false),
		 AutoFormatDisable,
		 NotifyParentProperty(true),
		 Description("Customizes the text displayed by axis labels."),
		 Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.SRAssemblyBootstrapDesign, typeof(System.Drawing.Design.UITypeEditor))
		]
		public string OnClientCustomizeText {
			// Like the hint callback, this reaches the client only through the hand-added
			// "customizeText" entry.
			get { return GetStringProperty("OnClientCustomizeText", DefaultCustomizeFunction); }
			set { SetStringProperty("OnClientCustomizeText", DefaultCustomizeFunction, value); }
		}
		[
		JsonBasicProperty,
		AutoFormatEnable,
		NotifyParentProperty(true),
		Description("Formats a value before it is displayed in an axis label."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapUIWidgetFormat Format {
			get {
				// The first read creates the format object, so Format never returns null; Assign
				// and GetStateManagedObjects both read it and therefore force its creation.
				if(format == null) {
					format = new BootstrapUIWidgetFormat();
				}
				return format;
			}
		}
		[
		AutoFormatDisable,
		DefaultValue(DefaultIndentFromAxis),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Adds a pixel-measured empty space between an axis and its labels.")
		]
		public int IndentFromAxis {
			get { return GetIntProperty("IndentFromAxis", DefaultIndentFromAxis); }
			set {
				// The check runs before SetIntProperty, so the store only receives a value the
				// check has already seen; unlike the legend's MarkerSize, this setter uses the
				// negative-only check.
				CommonUtils.CheckNegativeValue(value, "IndentFromAxis");
				SetIntProperty("IndentFromAxis", DefaultIndentFromAxis, value);
			}
		}
		[
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultDisplayMode),
		JsonBasicProperty,
		Description("Allows you to rotate or stagger axis labels. Applies to the horizontal axis only.")
		]
		public AxisLabelDisplayMode DisplayMode {
			get { return (AxisLabelDisplayMode)GetEnumProperty("DisplayMode", DefaultDisplayMode); }
			set { SetEnumProperty("DisplayMode", DefaultDisplayMode, value); }
		}
		[
		JsonBasicProperty,
		NotifyParentProperty(true),
		DefaultValue(DevExpress.Web.Bootstrap.OverlappingBehavior.Hide),
		AutoFormatDisable,
		Description("Specifies how to arrange axis labels when there is not enough space to keep all of them.")
		]
		public OverlappingBehavior OverlappingBehavior {
			// Because the property and its type share a name, OverlappingBehavior.Hide binds to
			// the enum member here; the default it passes equals DefaultOverlappingBehavior.
			get { return (OverlappingBehavior)GetEnumProperty("OverlappingBehavior", OverlappingBehavior.Hide); }
			set { SetEnumProperty("OverlappingBehavior", OverlappingBehavior.Hide, value); }
		}
		[
		DefaultValue(typeof(decimal), "90"),
		NotifyParentProperty(true),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Specifies the rotation angle of axis labels when the BootstrapChartAxisLabelSettings.OverlappingBehavior property is set to \"Rotate\".")
		]
		public virtual decimal RotationAngle {
			get { return GetDecimalProperty("RotationAngle", DefaultRotationAngle); }
			set { SetDecimalProperty("RotationAngle", DefaultRotationAngle, value); }
		}
		[
		JsonBasicProperty,
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(DefaultStaggeringSpacing),
		Description("Specifies the pixel-measured empty space between staggered rows when the BootstrapChartAxisLabelSettings.OverlappingBehavior property is set to \"Stagger\".")
		]
		public virtual int StaggeringSpacing {
			get { return GetIntProperty("StaggeringSpacing", DefaultStaggeringSpacing); }
			set {
				// Same negative-only check as IndentFromAxis, applied before the value is stored.
				CommonUtils.CheckNegativeValue(value, "StaggeringSpacing");
				SetIntProperty("StaggeringSpacing", DefaultStaggeringSpacing, value);
			}
		}
		[
		DefaultValue(true),
		AutoFormatDisable,
		JsonBasicProperty,
		Description("Specifies the visibility of axis labels."),
		NotifyParentProperty(true)
		]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		public override void Assign(PropertiesBase source) {
			// The base copy always happens; when source is of another type, src is null and none
			// of this class's properties are touched.
			base.Assign(source);
			BootstrapChartAxisLabelSettings src = source as BootstrapChartAxisLabelSettings;
			if(src != null) {
				this.OnClientCustomizeHint = src.OnClientCustomizeHint;
				this.OnClientCustomizeText = src.OnClientCustomizeText;
				// Copies into this instance's own format object instead of sharing the source's,
				// so later edits to one object do not reach the other.
				this.Format.Assign(src.Format);
				// Copying through the setter re-runs the negative-value check on the source's
				// value.
				this.IndentFromAxis = src.IndentFromAxis;
				this.DisplayMode = src.DisplayMode;
				this.OverlappingBehavior = src.OverlappingBehavior;
				this.RotationAngle = src.RotationAngle;
				this.StaggeringSpacing = src.StaggeringSpacing;
				this.Visible = src.Visible;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda reads OnClientCustomizeHint when the entry's value is requested, not when
			// the list is built, so a change made after collection is still picked up; the third
			// argument is the default script wrapping the empty string.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeHint",
				() => { return new JSONScriptValue(this.OnClientCustomizeHint); },
				GetDefaultCustomizeFunctionScript()
			));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeText",
				() => {return new JSONScriptValue(this.OnClientCustomizeText); },
				GetDefaultCustomizeFunctionScript()
			));
		}
		/// <summary>
		/// Virtual so a subclass can supply another default; both customize entries in this class
		/// take their default from here.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeFunctionScript() {
			return new JSONScriptValue(DefaultCustomizeFunction);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Merges the base list with Format so the nested format object's view state is
			// tracked, saved and loaded with these settings; reading Format here creates it if it
			// does not exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Format });
		}
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			// Returns "arg" for every event name, whereas the legend settings return "seriesInfo".
			return "arg";
		}
	}
}
namespace DevExpress.Web.Bootstrap.Internal
{
	using System;
	using System.Web.UI;
	using System.Collections;
	/// <summary>
	/// Control builder attached to BootstrapChartDataPrepareSettings through the ControlBuilder
	/// attribute; it edits the markup attribute dictionary before the standard builder processes
	/// it.
	/// </summary>
	public class BootstrapChartDataPrepareBuilder : System.Web.UI.ControlBuilder {
		void InitializeProperties(Type type, IDictionary attribs) {
			// Markup attribute values arrive as text, while SortingMethod is typed object, so the
			// value is moved to the string-typed SortingMethodString, whose setter chooses between
			// bool and string. Example: SortingMethod="false" becomes SortingMethodString="false",
			// which then sets SortingMethod to bool false.
			object sortingMethod = attribs["SortingMethod"];
			if(sortingMethod != null) {
				attribs["SortingMethodString"] = sortingMethod;
				// Removing the original key stops the builder from also trying to assign the raw
				// text to the object-typed SortingMethod.
				attribs.Remove("SortingMethod");
			}
		}
		public override void Init(TemplateParser parser, ControlBuilder parentBuilder, Type type, string tagName, string id, IDictionary attribs) {
			// Must run before base.Init, which reads attribs; a rewrite made afterwards would not
			// affect how the properties are set.
			InitializeProperties(type, attribs);
			base.Init(parser, parentBuilder, type, tagName, id, attribs);
		}
	}
}
namespace DevExpress.Web.Bootstrap
{
	using System.ComponentModel;
	using System.Web.UI;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;
	/// <summary>
	/// Routes SortingMethod in markup through SortingMethodString via the builder above.
	/// </summary>
	[ControlBuilder(typeof(BootstrapChartDataPrepareBuilder))]
	public class BootstrapChartDataPrepareSettings : JsonProperties {
		public BootstrapChartDataPrepareSettings() : base() { }
		public BootstrapChartDataPrepareSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[
		AutoFormatDisable,
		DefaultValue(false),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies whether the type of each value coming from the data source is validated.")
		]
		public bool CheckTypeForAllData {
			get { return GetBoolProperty("CheckTypeForAllData", false); }
			set { SetBoolProperty("CheckTypeForAllData", false, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Converts data coming from a data source into a data type supported by the axis.")
		]
		public bool ConvertToAxisDataType {
			get { return GetBoolProperty("ConvertToAxisDataType", true); }
			set { SetBoolProperty("ConvertToAxisDataType", true, value); }
		}
		[
		TypeConverter(typeof(StringToObjectTypeConverter)),
		DefaultValue(true),
		AutoFormatDisable,
		NotifyParentProperty(true),
		Description("Specifies the sorting order in which series points should be drawn.")
		]
		public object SortingMethod {
			// Holds either a bool or a string, with true as the default.
			get { return GetObjectProperty("SortingMethod", true); }
			set {
				// Any value that is neither a bool nor a string, null included, is ignored without
				// error and the current value stays. Example: assigning 5 leaves whatever was
				// stored before.
				if(value is bool || value is string)
					SetObjectProperty("SortingMethod", true, value);
			}
		}
		[
		AutoFormatDisable,
		Localizable(false),
		DefaultValue(""),
		Browsable(false),
		NotifyParentProperty(true)
		]
		public string SortingMethodString {
			// Always returns an empty string, so this property serves only as an input channel for
			// markup; Browsable(false) keeps it out of the property grid.
			get { return ""; }
			set {
				bool boolValue = true;
				// bool.TryParse matches "true" or "false" regardless of case, so "False" stores
				// bool false, while text such as "function(a, b) { return a.arg - b.arg; }" fails
				// to parse and is stored as a string.
				SortingMethod = bool.TryParse(value, out boolValue) ? (object)boolValue : value;
			}
		}
		#region Assign
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartDataPrepareSettings src = source as BootstrapChartDataPrepareSettings;
			if(src != null) {
				this.CheckTypeForAllData = src.CheckTypeForAllData;
				this.ConvertToAxisDataType = src.ConvertToAxisDataType;
				// Goes through the filtering setter, so only a bool or string value from the
				// source is copied.
				this.SortingMethod = src.SortingMethod;
			}
		}
		#endregion
		public override void CollectCustomProperties(System.Collections.Generic.List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// SortingMethod has no JsonBasicProperty, so this is its only route to the client: a
			// string is sent as a script value under "sortingMethod" with an empty script as
			// default, a bool is sent as-is with true as default, and any other value adds no
			// entry.
			if(SortingMethod is string) {
				jsonPropertiesInfo.Add(new JsonPropertyInfo("sortingMethod",
					() => { return new JSONScriptValue((string)SortingMethod); }, GetDefaultSortingMethod()
				));
			} else if(SortingMethod is bool) {
				jsonPropertiesInfo.Add(new JsonPropertyInfo("sortingMethod",
					() => { return (bool)SortingMethod; }, true
				));
			}
		}
		/// <summary>
		/// Virtual default for the string case, used only when SortingMethod holds a string.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultSortingMethod() {
			return new JSONScriptValue("");
		}
	}
}
namespace DevExpress.Web.Bootstrap
{
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Web.UI.HtmlControls;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;
	using System.Drawing.Design;
	/// <summary>
	/// Legend settings for a chart, exposed to the client as an options object; as an
	/// IClientCustomModifier it names the argument of its client handlers "seriesInfo".
	/// </summary>
	public class BootstrapChartLegendSettings : JsonProperties, IClientCustomModifier
	{
		internal const string DefaultCustomizeFunction = "";
		/// <summary>
		/// Zero is the default for RowCount and ColumnCount; their setters use the negative-only
		/// check, not the check that MarkerSize uses.
		/// </summary>
		internal const int DefaultRowCount = 0;
		internal const int DefaultMarkerSize = 20;
		internal const int DefaultColumnCount = 0;
		internal const int DefaultRowItemSpacing = 8;
		internal const int DefaultColumnItemSpacing = 8;
		internal const Orientation DefaultOrientation = Orientation.Vertical;
		internal const VerticalAlign DefaultVerticalAlignment = VerticalAlign.Top;
		internal const RelativePosition DefaultPosition = RelativePosition.NotSet;
		internal const HorizontalAlign DefaultItemsAlignment = HorizontalAlign.NotSet;
		internal const HorizontalAlign DefaultHorizontalAlignment = HorizontalAlign.Right;
		internal const UIElementPosition DefaultItemTextPosition = UIElementPosition.NotSet;
		internal const ChartLegendHoverMode DefaultHoverMode = ChartLegendHoverMode.IncludePoints;
		public BootstrapChartLegendSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[
		DefaultValue(DefaultColumnCount),
		AutoFormatDisable,
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies how many columns it takes to arrange legend items.")
		]
		public int ColumnCount {
			get { return GetIntProperty("ColumnCount", DefaultColumnCount); }
			set {
				// The negative-only check runs before the value is stored, as in the two spacing
				// setters and RowCount.
				CommonUtils.CheckNegativeValue(value, "ColumnCount");
				SetIntProperty("ColumnCount", DefaultColumnCount, value);
			}
		}
		[
		DefaultValue(DefaultColumnItemSpacing),
		AutoFormatDisable,
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies a blank space between legend columns in pixels.")
		]
		public int ColumnItemSpacing {
			get { return GetIntProperty("ColumnItemSpacing", DefaultColumnItemSpacing); }
			set {
				CommonUtils.CheckNegativeValue(value, "ColumnItemSpacing");
				SetIntProperty("ColumnItemSpacing", DefaultColumnItemSpacing, value);
			}
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultHoverMode),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies what series elements to highlight when a corresponding item in the legend is hovered over.")
		]
		public ChartLegendHoverMode HoverMode {
			get { return (ChartLegendHoverMode)GetEnumProperty("HoverMode", DefaultHoverMode); }
			set { SetEnumProperty("HoverMode", DefaultHoverMode, value); }
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultItemsAlignment),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies the alignment of legend items.")
		]
		public HorizontalAlign ItemsAlignment {
			get { return (HorizontalAlign)GetEnumProperty("ItemsAlignment", DefaultItemsAlignment); }
			set { SetEnumProperty("ItemsAlignment", DefaultItemsAlignment, value); }
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultItemTextPosition),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies the position of text relative to the item marker.")
		]
		public UIElementPosition ItemTextPosition {
			get { return (UIElementPosition)GetEnumProperty("ItemTextPosition", DefaultItemTextPosition); }
			set { SetEnumProperty("ItemTextPosition", DefaultItemTextPosition, value); }
		}
		[
		DefaultValue(DefaultMarkerSize),
		JsonBasicProperty,
		AutoFormatDisable,
		NotifyParentProperty(true),
		Description("Specifies the size of item markers in the legend in pixels.")
		]
		public int MarkerSize {
			get { return GetIntProperty("MarkerSize", DefaultMarkerSize); }
			set {
				// Unlike the count and spacing setters, this calls CheckNegativeOrZeroValue, so
				// zero is tested as well as negative values before anything is stored.
				CommonUtils.CheckNegativeOrZeroValue(value, "MarkerSize");
				SetIntProperty("MarkerSize", DefaultMarkerSize, value);
			}
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultOrientation),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies whether to place legend items horizontally or vertically.")
		]
		public Orientation Orientation {
			// The property shares its name with its enum type, so the cast and default here refer
			// to the type while other members refer to the property.
			get { return (Orientation)GetEnumProperty("Orientation", DefaultOrientation); }
			set { SetEnumProperty("Orientation", DefaultOrientation, value); }
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultPosition),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies whether the legend is located outside or inside the chart's plot.")
		]
		public RelativePosition Position {
			// DefaultPosition is NotSet, as are the defaults of ItemsAlignment and
			// ItemTextPosition, while HorizontalAlignment and VerticalAlignment default to Right
			// and Top.
			get { return (RelativePosition)GetEnumProperty("Position", DefaultPosition); }
			set { SetEnumProperty("Position", DefaultPosition, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(DefaultRowCount),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies how many rows it takes to arrange legend items.")
		]
		public int RowCount {
			get { return GetIntProperty("RowCount", DefaultRowCount); }
			set {
				CommonUtils.CheckNegativeValue(value, "RowCount");
				SetIntProperty("RowCount", DefaultRowCount, value);
			}
		}
		[
		AutoFormatDisable,
		DefaultValue(DefaultRowItemSpacing),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies a blank space between legend rows in pixels.")
		]
		public int RowItemSpacing {
			get { return GetIntProperty("RowItemSpacing", DefaultRowItemSpacing); }
			set {
				CommonUtils.CheckNegativeValue(value, "RowItemSpacing");
				SetIntProperty("RowItemSpacing", DefaultRowItemSpacing, value);
			}
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultHorizontalAlignment),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies a legend's position on the chart.")
		]
		public HorizontalAlign HorizontalAlignment {
			get { return (HorizontalAlign)GetEnumProperty("HorizontalAlignment", DefaultHorizontalAlignment); }
			set { SetEnumProperty("HorizontalAlignment", DefaultHorizontalAlignment, value); }
		}
		[
		Localizable(false),
		AutoFormatDisable,
		DefaultValue(DefaultVerticalAlignment),
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies a legend's vertical position on the chart.")
		]
		public VerticalAlign VerticalAlignment {
			get { return (VerticalAlign)GetEnumProperty("VerticalAlignment", DefaultVerticalAlignment); }
			set { SetEnumProperty("VerticalAlignment", DefaultVerticalAlignment, value); }
		}
		[
		DefaultValue(true),
		AutoFormatDisable,
		JsonBasicProperty,
		NotifyParentProperty(true),
		Description("Specifies the visibility state of the chart's legend.")
		]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		[
		DefaultValue(""),
		Localizable(false),
		AutoFormatDisable,
		NotifyParentProperty(true),
		Description("Specifies a client callback function that returns the text for a hint that appears when a user hovers the mouse pointer over a legend item."),
		Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.SRAssemblyBootstrapDesign, typeof(System.Drawing.Design.UITypeEditor))
		]
		public string OnClientCustomizeHint {
			// Not marked JsonBasicProperty; it reaches the client only as the "customizeHint"
			// entry built in CollectCustomProperties.
			get { return GetStringProperty("OnClientCustomizeHint", DefaultCustomizeFunction); }
			set { SetStringProperty("OnClientCustomizeHint", DefaultCustomizeFunction, value); }
		}
		[
		DefaultValue(""),
		NotifyParentProperty(true),
		Localizable(false),
		AutoFormatDisable,
		Description("Specifies a client callback function that returns the text to be displayed by a legend item."),
		Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, " + AssemblyInfo.SRAssemblyBootstrapDesign, typeof(System.Drawing.Design.UITypeEditor))
		]
		public string OnClientCustomizeText {
			get { return GetStringProperty("OnClientCustomizeText", DefaultCustomizeFunction); }
			set { SetStringProperty("OnClientCustomizeText", DefaultCustomizeFunction, value); }
		}
		#region Assign
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartLegendSettings src = source as BootstrapChartLegendSettings;
			if(src != null) {
				// Every copy goes through a public setter, so the count, spacing and marker size
				// checks run again on the source's values.
				ColumnCount = src.ColumnCount;
				ColumnItemSpacing = src.ColumnItemSpacing;
				HoverMode = src.HoverMode;
				ItemsAlignment = src.ItemsAlignment;
				ItemTextPosition = src.ItemTextPosition;
				MarkerSize = src.MarkerSize;
				Orientation = src.Orientation;
				Position = src.Position;
				RowCount = src.RowCount;
				RowItemSpacing = src.RowItemSpacing;
				HorizontalAlignment = src.HorizontalAlignment;
				VerticalAlignment = src.VerticalAlignment;
				Visible = src.Visible;
				OnClientCustomizeHint = src.OnClientCustomizeHint;
				OnClientCustomizeText = src.OnClientCustomizeText;
			}
		}
		#endregion
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Lambdas defer reading the callback strings until the entry's value is requested; the
			// default for both entries comes from GetDefaultCustomizeFunctionScript.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeHint",
				() => { return new JSONScriptValue(this.OnClientCustomizeHint); },
				GetDefaultCustomizeFunctionScript() )
			);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeText",
				() => { return new JSONScriptValue(this.OnClientCustomizeText); },
				GetDefaultCustomizeFunctionScript() )
			);
		}
		/// <summary>
		/// Virtual so a subclass can change the default script shared by both legend customize
		/// entries.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeFunctionScript() {
			return new JSONScriptValue(DefaultCustomizeFunction);
		}
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			// Returns "seriesInfo" for every event name, whereas the axis label settings return
			// "arg".
			return "seriesInfo";
		}
	}
}
