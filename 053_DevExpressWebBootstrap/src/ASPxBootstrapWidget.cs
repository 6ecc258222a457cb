/*
 * Holds the settings objects and child controls that a Bootstrap client widget uses for fonts,
 * exporting and value formatting. The settings classes keep values in the JsonProperties store
 * keyed by property name, send them to the client either through JsonBasicProperty attributes or,
 * for values needing special encoding, through CollectCustomProperties, and copy themselves with
 * Assign. Two internal controls read a widget's export settings: one builds the export button with
 * its icon and optional text, the other builds a popup menu listing Print and each export format.
 * Export formats are checked against a fixed list on assignment, and an empty list is later read
 * as meaning all default formats.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Web.UI;
    using System.Web.UI.Design;
    using System.Web.UI.WebControls;
    using System.Linq;
    using DevExpress.Web;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>
    /// Font settings stored in the shared property store; each getter returns the declared default
    /// until a setter stores a different value.
    /// </summary>
    public class BootstrapUIWidgetFont : JsonProperties {
        const int WeightDefaultValue = 400,
                  SizeDefaultValue = 12;
        const double OpacityDefaultValue = 1f;
        const string FamilyDefaultValue = "'Segoe UI', 'Helvetica Neue', 'Trebuchet MS', Verdana'";

        /// <summary>
        /// Color has no JsonBasicProperty attribute, so it is added here through the widget's color
        /// helper, which supplies the color encoding for the client.
        /// </summary>
        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            jsonPropertiesInfo.Add(BootstrapWebClientUIWidget.CreateJsonPropertyInfoForColor("color", Color, ""));
        }

        [DefaultValue(SizeDefaultValue), JsonBasicProperty, NotifyParentProperty(true), AutoFormatDisable]
        public int Size {
            get { return GetIntProperty("Size", SizeDefaultValue); }
            set { SetIntProperty("Size", SizeDefaultValue, value); }
        }
        [DefaultValue(OpacityDefaultValue), JsonBasicProperty, NotifyParentProperty(true), AutoFormatDisable]
        public double Opacity {
            get { return (double)GetObjectProperty("Opacity", OpacityDefaultValue); }
            set { SetObjectProperty("Opacity", OpacityDefaultValue, value); }
        }
        [DefaultValue(FamilyDefaultValue), Localizable(false), JsonBasicProperty, NotifyParentProperty(true), AutoFormatDisable]
        public string Family {
            get { return GetStringProperty("Family", FamilyDefaultValue); }
            set { SetStringProperty("Family", FamilyDefaultValue, value); }
        }
        [DefaultValue(WeightDefaultValue), JsonBasicProperty, NotifyParentProperty(true), AutoFormatDisable]
        public int Weight {
            get { return GetIntProperty("Weight", WeightDefaultValue); }
            set { SetIntProperty("Weight", WeightDefaultValue, value); }
        }
        [DefaultValue(typeof(Color), ""), NotifyParentProperty(true), TypeConverter(typeof(WebColorConverter)), AutoFormatDisable]
        public Color Color {
            get { return (Color)GetObjectProperty("Color", Color.Empty); }
            set { SetObjectProperty("Color", Color.Empty, value); }
        }

        /// <summary>
        /// Runs the base copy first, then copies all five font values only when the source is also
        /// a font; any other PropertiesBase gets just the base copy.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapUIWidgetFont src = source as BootstrapUIWidgetFont;
            if(src != null) {
                Color = src.Color;
                Family = src.Family;
                Opacity = src.Opacity;
                Size = src.Size;
                Weight = src.Weight;
            }
        }
    }

    /// <summary>
    /// Renders the widget's export button: a span styled as a Bootstrap button holding an icon and,
    /// when export text is set, a literal with that text.
    /// </summary>
    internal class BootstrapUIWidgetExportButtonControl : ASPxInternalWebControl {
        protected BootstrapWebClientUIWidgetEx Widget { get; private set; }
        protected WebControl ExportButton { get; private set; }
        protected LiteralControl LiteralControl { get; private set; }
        protected WebControl ExportImage { get; set; }
        protected string ExportIcon { get { return Widget.CssClasses.GetIconCssClassForRender("IconExportButton"); } }

        public BootstrapUIWidgetExportButtonControl(BootstrapWebClientUIWidgetEx widget) {
            this.Widget = widget;
        }

        /// <summary>
        /// Builds the child controls once; the text literal is created only when ExportButtonText
        /// is non-empty at this point, and PrepareControlHierarchy then fills in classes, icon and
        /// text.
        /// </summary>
        protected override void CreateControlHierarchy() {
            ExportButton = BootstrapRenderUtils.CreateButtonControl(HtmlTextWriterTag.Span, BootstrapRenderOption.Default, BootstrapSizing.Normal);
            ExportButton.Enabled = Widget.Enabled;
            Controls.Add(ExportButton);
            ExportImage = BootstrapRenderUtils.CreateIconControl();
            ExportButton.Controls.Add(ExportImage);
            if(!string.IsNullOrEmpty(Widget.SettingsExport.ExportButtonText)) {
                LiteralControl = RenderUtils.CreateLiteralControl();
                ExportButton.Controls.Add(LiteralControl);
            }
        }

        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(ExportButton, "dxbs-export-btn");
            // Adds an extra class when the widget shows a title, letting the button be styled
            // differently beside it.
            if(!string.IsNullOrEmpty(Widget.TitleText))
                RenderUtils.AppendDefaultDXClassName(ExportButton, "dxbs-export-btn-title");
            BootstrapRenderUtils.PrepareIconControl(ExportImage, this.ExportIcon, Widget.IsAccessibilityCompliantRender(), false);
            // The null check covers text that was empty when the hierarchy was built; the button
            // then stays icon-only even if text is set later.
            if(LiteralControl != null && !string.IsNullOrEmpty(Widget.SettingsExport.ExportButtonText)) {
                LiteralControl.Text = Widget.SettingsExport.ExportButtonText;
            }
            // The data-toggle attribute is emitted only for an enabled button, and Enabled was
            // copied from the widget in CreateControlHierarchy.
            if(ExportButton.Enabled)
                ExportButton.Attributes.Add("data-toggle", "widget-export");
        }
    }

    /// <summary>
    /// Builds the export drop-down as a Bootstrap popup menu opening below and aligned to the right
    /// edges.
    /// </summary>
    internal class BootstrapUIWidgetExportMenuControl : ASPxInternalWebControl {
        protected BootstrapWebClientUIWidgetEx Widget { get; private set; }
        protected BootstrapPopupMenu PopupMenu { get; private set; }

        public BootstrapUIWidgetExportMenuControl(BootstrapWebClientUIWidgetEx widget) {
            Widget = widget;
        }

        protected override void CreateControlHierarchy() {
            PopupMenu = new BootstrapPopupMenu();
            PopupMenu.PopupVerticalAlign = PopupVerticalAlign.Below;
            PopupMenu.PopupHorizontalAlign = PopupHorizontalAlign.RightSides;
            PopupMenu.ClientSideEvents.ItemClick = "function(s, e){}";
            Controls.Add(PopupMenu);
            const string format = "{0} file";
            if(Widget.SettingsExport.PrintingEnabled) {
                PopupMenu.Items.Add("Print", "print");
            }
            // Each item shows "{format} file" and uses the bare format as its name, e.g. text "PDF
            // file" with name "PDF"; GetFormats gives the full default list when none are set.
            foreach(string f in Widget.SettingsExport.GetFormats()) {
                PopupMenu.Items.Add(string.Format(format, f), f);
            }
            // When Print exists it sits at index 0, so giving item 1 a group start places a
            // separator between Print and the first format; the count check covers an empty format
            // list.
            if(Widget.SettingsExport.PrintingEnabled && PopupMenu.Items.Count > 1) {
                PopupMenu.Items[1].BeginGroup = true;
            }
        }
    }

    /// <summary>
    /// Export options serialized for the client; only Enabled, Formats, PrintingEnabled and
    /// ExportButtonText call Changed() when set.
    /// </summary>
    public class BootstrapUIWidgetExportSettings : JsonProperties {
        internal const string DefaultFileName = "file";
        internal const string DefaultExportButtonText = "";
        internal static readonly string[] DefaultFormats = new[] { "PNG", "PDF", "JPEG", "SVG", "GIF" };

        public BootstrapUIWidgetExportSettings(IPropertiesOwner owner) : base(owner) { }

        [Description("Specifies whether or not exporting is enabled.")
        , NotifyParentProperty(true), AutoFormatDisable, DefaultValue(false)]
        public bool Enabled {
            get { return GetBoolProperty("Enabled", false); }
            set { SetBoolProperty("Enabled", false, value); Changed(); }
        }

        [DefaultValue(DefaultFileName), Description("Specifies a default name for the file to which the widget will be exported.")
        , Localizable(false), AutoFormatDisable, JsonBasicProperty, NotifyParentProperty(true)]
        public string FileName {
            get { return GetStringProperty("FileName", DefaultFileName); }
            set {
                SetStringProperty("FileName", DefaultFileName, value);
            }
        }
        [ NotifyParentProperty(true), AutoFormatDisable
        , TypeConverter(typeof(StringListConverter)), Localizable(false)
        , Description("Specifies a set of formats available for export.")]
        public string[] Formats {
            // Unset reads as an empty array, not the default list; GetFormats is what turns that
            // empty state into all default formats.
            get { return (string[])GetObjectProperty("Formats", GetEmptyDefaultFormats()); }
            // Null or empty input resets to the empty default. Otherwise, if the list differs from
            // the current one, only entries whose upper-case form is a default format are kept, in
            // their original case: {"pdf", "BMP", null} stores {"pdf"}. If nothing survives, the
            // stored empty array makes GetFormats return all five defaults.
            set {
                if(value == null || value.Length == 0) {
                    SetObjectProperty("Formats", GetEmptyDefaultFormats(), value);
                }
                else if(!CommonUtils.AreEqualsArrays(Formats, value)) {
                    string[] defaultFormats = GetDefaultFormats();
                    var filtered = value.Where(f => f != null && defaultFormats.Contains(f.ToUpper())).ToArray();
                    SetObjectProperty("Formats", GetEmptyDefaultFormats(), filtered);
                }
                Changed();
            }
        }
        [Description("Specifies whether or not the printing feature is enabled for the widget.")
        , NotifyParentProperty(true), AutoFormatDisable, DefaultValue(true)]
        public bool PrintingEnabled {
            get { return GetBoolProperty("PrintingEnabled", true); }
            set { SetBoolProperty("PrintingEnabled", true, value); Changed(); }
        }

        [DefaultValue(""), NotifyParentProperty(true), Localizable(false)
        , AutoFormatDisable, JsonBasicProperty, Description("Specifies the URL of the server-side proxy that streams the resulting file to the end user to enable exporting in IE9 and Safari browsers.")]
        public string ProxyUrl {
            get { return GetStringProperty("ProxyUrl", ""); }
            set { SetStringProperty("ProxyUrl", "", value); }
        }
        [AutoFormatDisable, NotifyParentProperty(true)
        , Localizable(true), Category("Settings"), Description("Specifies the text displayed by the Export button.")
        , DefaultValue(DefaultExportButtonText)]
        public string ExportButtonText {
            get { return GetStringProperty("ExportButtonText", DefaultExportButtonText); }
            set { SetStringProperty("ExportButtonText", DefaultExportButtonText, value); Changed(); }
        }
        [NotifyParentProperty(true), AutoFormatDisable, JsonBasicProperty
        , Category("Settings"), Description(""), DefaultValue(null)]
        public double? Margin {
            get { return GetObjectProperty<double?>("Margin", null); }
            set { SetObjectProperty("Margin", null, value); }
        }

        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapUIWidgetExportSettings exportsettings = source as BootstrapUIWidgetExportSettings;
            if(exportsettings != null) {
                Enabled = exportsettings.Enabled;
                FileName = exportsettings.FileName;
                // The source array is cloned so the two settings objects do not share one
                // instance; the copy still goes through the filtering setter.
                Formats = (string[])exportsettings.Formats.Clone();
                PrintingEnabled = exportsettings.PrintingEnabled;
                ProxyUrl = exportsettings.ProxyUrl;
                ExportButtonText = exportsettings.ExportButtonText;
                Margin = exportsettings.Margin;
            }
        }

        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            // Formats lacks JsonBasicProperty, so it is sent here as "formats" with the empty
            // array as its default value.
            jsonPropertiesInfo.Add(new JsonPropertyInfo("formats", () => Formats, GetEmptyDefaultFormats()));
        }

        /// <summary>
        /// Compares the stored list with the empty default through AreEqualsArrays and returns the
        /// full default list on a match, so "no formats chosen" means "all formats".
        /// </summary>
        protected internal string[] GetFormats() {
            if(CommonUtils.AreEqualsArrays(Formats, GetEmptyDefaultFormats())) {
                return GetDefaultFormats();
            }
            return Formats;
        }

        protected virtual string[] GetDefaultFormats() {
            return DefaultFormats;
        }

        /// <summary>
        /// Returns a new empty array on each call; both hooks are virtual, so a subclass can change
        /// the allowed set and what counts as unset.
        /// </summary>
        protected virtual string[] GetEmptyDefaultFormats() {
            return new string[0];
        }
    }

    /// <summary>
    /// Client value-format settings; Formatter and Parser are custom script functions rather than
    /// plain text.
    /// </summary>
    public class BootstrapUIWidgetFormat : JsonProperties, IClientCustomModifier {
        internal const FormatType DefaultType = FormatType.None;
        internal const string DefaultCurrency = "USD"
                            , DefaultConvertFunction = "";
        internal const int DefaultPrecision = 32767;

        public BootstrapUIWidgetFormat() : base() { }

        [ NotifyParentProperty(true), Localizable(false), DefaultValue(DefaultCurrency)
        , JsonBasicProperty, Description("Specifies the used currency."), AutoFormatDisable]
        public string Currency {
            get { return GetStringProperty("Currency", DefaultCurrency); }
            set { SetStringProperty("Currency", DefaultCurrency, value); }
        }
        [ NotifyParentProperty(true), Localizable(false), Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor)), DefaultValue(DefaultConvertFunction)
        , Description("Specifies a custom formatter function."), AutoFormatDisable]
        public string Formatter {
            get { return GetStringProperty("Formatter", DefaultConvertFunction); }
            set { SetStringProperty("Formatter", DefaultConvertFunction, value); }
        }
        [ NotifyParentProperty(true), Localizable(false), Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor))
        , DefaultValue(DefaultConvertFunction), Description("Specifies a parser function to parse numbers or dates presented as strings into the correct format."), AutoFormatDisable]

        public string Parser {
            get { return GetStringProperty("Parser", DefaultConvertFunction); }
            set { SetStringProperty("Parser", DefaultConvertFunction, value); }
        }
        [ NotifyParentProperty(true), JsonBasicProperty, DefaultValue(DefaultPrecision)
        , Description("Specifies the value precision in the formated presentation."), AutoFormatDisable]
        public int Precision {
            get { return GetIntProperty("Precision", DefaultPrecision); }
            // CheckNegativeValue is called with the value before it is stored, so a negative
            // precision never reaches the property store.
            set {
                CommonUtils.CheckNegativeValue(value, "Precision");
                SetIntProperty("Precision", DefaultPrecision, value);
            }
        }
        [ NotifyParentProperty(true), DefaultValue(DefaultType), JsonBasicProperty
        , Description("Specifies a predefined format."), AutoFormatDisable]
        public FormatType Type {
            get { return (FormatType)GetEnumProperty("Type", DefaultType); }
            set { SetEnumProperty("Type", DefaultType, value); }
        }

        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapUIWidgetFormat format = source as BootstrapUIWidgetFormat;
            if(format != null) {
                Currency = format.Currency;
                Formatter = format.Formatter;
                Parser = format.Parser;
                Precision = format.Precision;
                Type = format.Type;
            }
        }
        /// <summary>
        /// Formatter and Parser are wrapped in JSONScriptValue so they go out as script code rather
        /// than as quoted strings; the default is an empty script.
        /// </summary>
        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            jsonPropertiesInfo.Add(new JsonPropertyInfo("formatter", () => new JSONScriptValue(Formatter), GetDefaultConvertFunctionScript()));
            jsonPropertiesInfo.Add(new JsonPropertyInfo("parser", () => new JSONScriptValue(Parser), GetDefaultConvertFunctionScript()));
        }

        protected virtual JSONScriptValue GetDefaultConvertFunctionScript() { return new JSONScriptValue(DefaultConvertFunction); }

        /// <summary>
        /// Gives the client handler argument name "value" for every event name it is asked about.
        /// </summary>
        string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
            return "value";
        }
    }
}
