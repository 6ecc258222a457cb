/*
 * Base for visualization widgets that adds palette, title, subtitle, loading-indicator and export
 * settings, and maps them to nested JSON options for the client widget. Simple properties read and
 * write the control's state through typed Get/Set property calls keyed by the property name, with
 * a default value. CollectCustomProperties runs after the base class's collection and adds the
 * "loadingIndicator", "title", "cssClasses" and "palette" entries. Derived classes such as
 * BootstrapChartBase call it first and then append to the "cssClasses" group. SettingsExport is
 * created lazily and joins state tracking.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	#region BootstrapWebClientUIWidgetEx
	public abstract class BootstrapWebClientUIWidgetEx : BootstrapWebClientUIWidget {
		internal const string DefaultTitleText = "";
		internal const string DefaultSubtitleText = "";
		internal const string DefaultLoadingIndicatorText = "Loading...";
		internal const bool DefaultShowLoadingIndicator = false;
		internal const VizPalette DefaultPalette = VizPalette.Material;
		internal const PaletteExtensionMode DefaultPaletteExtensionMode = PaletteExtensionMode.Blend;
		/// <summary>
		/// Created on first read of SettingsExport and cached here.
		/// </summary>
		BootstrapUIWidgetExportSettings exportSettings;
		public BootstrapWebClientUIWidgetEx() {
			// Office is the property's own default, so this assignment stores nothing in state.
			Palette = VizPalette.Office;
		}
		#region Properties
		[
		AutoFormatDisable, Category("Appearance"),
		DefaultValue(VizPalette.Office),
		Description("")
]		public virtual VizPalette Palette {
			// Office is both the getter's default and the DefaultValue attribute, so an unset
			// palette reads as Office.
			get { return (VizPalette)GetEnumProperty("Palette", VizPalette.Office); }
			set { SetEnumProperty("Palette", VizPalette.Office, value); }
		}
		[
		AutoFormatDisable, Category("Appearance"),
		DefaultValue(DefaultPaletteExtensionMode),
		Description("")
]		public virtual PaletteExtensionMode PaletteExtensionMode {
			get { return (PaletteExtensionMode)GetEnumProperty("PaletteExtensionMode", DefaultPaletteExtensionMode); }
			set { SetEnumProperty("PaletteExtensionMode", DefaultPaletteExtensionMode, value); }
		}
		[
		AutoFormatDisable,
		Category("Appearance"), TypeConverter(typeof(HtmlColorListConverter)),
		NotifyParentProperty(true),
		Localizable(false),
		Description("")
]		public virtual Color[] CustomPalette {
			// Both accessors take their default from GetDefaultCustomPalette, so the stored value
			// is compared against that array.
			get { return (Color[])GetObjectProperty("CustomPalette", GetDefaultCustomPalette()); }
			set { SetObjectProperty("CustomPalette", GetDefaultCustomPalette(), value); }
		}
		[
		AutoFormatDisable,
		Category("Misc"), DefaultValue(DefaultTitleText), Localizable(true),
		Description("")
]		public virtual string TitleText {
			get { return GetStringProperty("TitleText", DefaultTitleText); }
			set { SetStringProperty("TitleText", DefaultTitleText, value); }
		}
		[
		AutoFormatDisable,
		Category("Misc"), DefaultValue(DefaultSubtitleText), Localizable(true),
		Description("")
]		public virtual string SubtitleText {
			get { return GetStringProperty("SubtitleText", DefaultSubtitleText); }
			set { SetStringProperty("SubtitleText", DefaultSubtitleText, value); }
		}
		[
		AutoFormatEnable,
		Category("Settings"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description(""),
		JsonBasicProperty("export")
]		public virtual BootstrapUIWidgetExportSettings SettingsExport {
			// Lazy creation gives one export settings instance per control, shared with
			// GetStateManagedObjects.
			get {
				if(exportSettings == null)
					exportSettings = new BootstrapUIWidgetExportSettings(this);
				return exportSettings;
			}
		}
		[
		AutoFormatDisable,
		Category("Settings"), DefaultValue(DefaultShowLoadingIndicator),
		Description("")
]		public virtual bool ShowLoadingIndicator {
			get { return GetBoolProperty("ShowLoadingIndicator", DefaultShowLoadingIndicator); }
			set { SetBoolProperty("ShowLoadingIndicator", DefaultShowLoadingIndicator, value); }
		}
		[
		AutoFormatDisable, Category("Settings"), DefaultValue(DefaultLoadingIndicatorText),
		Description(""), Localizable(true)
]		public virtual string LoadingIndicatorText {
			// The default comes from the virtual GetDefaultLoadingIndicatorText, so a derived
			// class can change the text shown when none is set.
			get { return GetStringProperty("LoadingIndicatorText", GetDefaultLoadingIndicatorText()); }
			set { SetStringProperty("LoadingIndicatorText", GetDefaultLoadingIndicatorText(), value); }
		}
		protected virtual string GetDefaultLoadingIndicatorText() {
			return DefaultLoadingIndicatorText;
		}
		#endregion Properties
		#region Public methods
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading SettingsExport here creates it if needed, so export settings are always
			// state-tracked.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsExport);
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Builds the nested loadingIndicator object with show and text members.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("loadingIndicator", new JsonNestedProperties(new List<JsonPropertyInfo> {
				new JsonPropertyInfo("show", ()=> ShowLoadingIndicator, DefaultShowLoadingIndicator),
				new JsonPropertyInfo("text", ()=> LoadingIndicatorText, DefaultLoadingIndicatorText)
			})));
			// The subtitle sits inside title as its own nested object holding a text member.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("title", new JsonNestedProperties(new List<JsonPropertyInfo> {
				new JsonPropertyInfo("text", ()=> TitleText, DefaultTitleText),
				new JsonPropertyInfo("subtitle", new JsonNestedProperties(new List<JsonPropertyInfo> {
					new JsonPropertyInfo("text", ()=> SubtitleText, DefaultSubtitleText)
				}))
			})));
			// Derived classes look this entry up by name and add their own members, so the name
			// must stay "cssClasses".
			jsonPropertiesInfo.Add(new JsonPropertyInfo("cssClasses", new JsonNestedProperties(new List<JsonPropertyInfo> {
				new JsonPropertyInfo("title", ()=> CssClasses.GetCssClassForRender("Title"), string.Empty),
				new JsonPropertyInfo("subtitle", ()=> CssClasses.GetCssClassForRender("Subtitle"), string.Empty),
				new JsonPropertyInfo("loadingIndicatorText", ()=> CssClasses.GetCssClassForRender("LoadingIndicatorText"), string.Empty),
				new JsonPropertyInfo("loadingIndicatorRect", ()=> CssClasses.GetCssClassForRender("LoadingIndicatorRect"), string.Empty),
				new JsonPropertyInfo("tooltipText", ()=> CssClasses.GetCssClassForRender("TooltipText"), string.Empty),
				new JsonPropertyInfo("tooltipCloud", ()=> CssClasses.GetCssClassForRender("TooltipCloud"), string.Empty),
			})));
			// The enum name is split at its Pascal-case word boundaries to form the client palette
			// name.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("palette", ()=> CommonUtils.SplitPascalCaseString(Palette.ToString()), CommonUtils.SplitPascalCaseString(DefaultPalette.ToString())));
			// A non-empty custom palette replaces the named palette entry added just above.
			if(CustomPalette.Length != 0) {
				// RemoveAll drops every "palette" entry, including any added by the base class, so
				// only the custom one remains.
				jsonPropertiesInfo.RemoveAll(p => p.Name == "palette");			
				// HtmlColorListConverter turns the colors into an array of strings; this entry has
				// no default value.
				jsonPropertiesInfo.Add(new JsonPropertyInfo("palette", ()=> new HtmlColorListConverter().ConvertTo(CustomPalette, typeof(string[]))));
			}
		}
		#endregion Public methods
	}
	#endregion BootstrapWebClientUIWidgetEx
}
