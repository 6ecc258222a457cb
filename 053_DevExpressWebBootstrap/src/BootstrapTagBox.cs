/*
 * Builds a Bootstrap-rendered tag editor on top of the token box, renaming its token members as
 * tags by forwarding each one to the matching base member or to a Bootstrap-specific properties
 * object. Rendering is replaced: CreateControlHierarchy adds one BootstrapTagBoxControl as the
 * first child, and the ListBox getter reads the dropdown list back out of that child, so the list
 * box can be reached only after the hierarchy exists. Styling comes from a lazily created
 * CssClasses object, which is sent to the client in GetCreateClientObjectProperties and added to
 * view-state tracking in GetStateManagedObjects. Many inherited appearance and behavior members
 * are re-declared only to hide them from designers, serialization and IntelliSense while still
 * delegating to base. Script and stylesheet registration register Bootstrap system CSS in place of
 * the base stylesheets and add the tag box client script.
 */
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Drawing;
using System.Drawing.Design;
using System.ComponentModel;
using System.Collections;
using DevExpress.Data;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The license provider attribute pairs with the constructor's ValidateLicense call and with
	/// GetLicenseType, which both name this type; the designer, toolbox and documentation
	/// attributes only affect design-time tooling.
	/// </summary>
	[
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapTagBoxDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXWebToolboxItem(true),
	DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapTagBox"),
	LicenseProvider(typeof(DevExpress.Web.Bootstrap.Internal.BootstrapLicenseProvider))
	]
	public class BootstrapTagBox : ASPxTokenBox, ISimpleRenderControl, IBootstrapEditorCssClassesOwner, IBootstrapListBoxTemplatesContainerOwner {
		/// <summary>
		/// Validation runs after the base constructor has finished, so a license failure surfaces
		/// as soon as the control is instantiated, before any property is set.
		/// </summary>
		public BootstrapTagBox()
			: base() {
			DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapTagBox));
		}

		#region Resource strings

		/// <summary>
		/// Manifest resource name of the embedded client script that RegisterEditorIncludeScripts
		/// registers; it has to match the resource name in the assembly for the script to load.
		/// </summary>
		protected internal const string BSTagBoxScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.TagBox.js";

		#endregion

		/// <summary>
		/// Backing field for CssClasses; stays null until the property is first read, and is
		/// created with this control as its owner.
		/// </summary>
		BootstrapTagBoxCssClasses cssClasses;

		[
		AutoFormatEnable,
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Tag Box control."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		]
		public virtual BootstrapTagBoxCssClasses CssClasses {
			get {
				// Lazy creation means every reader, including the interface implementation,
				// GetCreateClientObjectProperties and GetStateManagedObjects, gets the same
				// instance and never sees null.
				if(cssClasses == null)
					cssClasses = new BootstrapTagBoxCssClasses(this);
				return cssClasses;
			}
		}

		[
		Category("Behavior"),
		DefaultValue(false),
		Localizable(false), 
		AutoFormatDisable,
		Description("Gets or sets whether end-users can input custom tags.")
		]
		public bool AllowCustomTags {
			// Pure alias: AllowCustomTokens is hidden further down, but both names read and write
			// the same base value, so setting either changes the other.
			get { return AllowCustomTokens; }
			set { AllowCustomTokens = value; }
		}
		[
		Category("Behavior"),
		DefaultValue(DevExpress.Utils.DefaultBoolean.Default),
		NotifyParentProperty(true), Themeable(false), AutoFormatDisable,
		Description("Gets or sets a value that specifies whether client manipulations with the tag box's items (adding, deleting) should be synchronized with the server-side Items collection.")
		]
		public new DevExpress.Utils.DefaultBoolean EnableSynchronization {
			// Re-declared with new only to attach designer and serialization attributes; the value
			// is still stored and used by the base class.
			get { return base.EnableSynchronization; }
			set { base.EnableSynchronization = value; }
		}
		[
		Category("Behavior"),
		DefaultValue(true),
		Localizable(false), AutoFormatDisable,
		Description("")
		]
		public bool CaseSensitiveTags
		{
			// Forwards to CaseSensitiveTokens; the DefaultValue attribute only tells the designer
			// when to skip serializing, while the actual starting value comes from the base class.
			get { return CaseSensitiveTokens; }
			set { CaseSensitiveTokens = value; }
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		AutoFormatDisable,
		Category("Misc"),
		Description("Provides access to a collection of editor tags."),
		Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		TypeConverter(typeof(BootstrapTagCollectionConverter))
		]
		public new BootstrapTagCollection Tags
		{
			// The getter casts the base token collection to BootstrapTagCollection, so it works
			// only while base.Tokens holds that type; the setter writes straight to base.Tokens,
			// which is the same storage as the hidden Tokens property.
			get { return (BootstrapTagCollection)base.Tokens; }
			set { base.Tokens = value; }
		}
		[
		Category("Misc"),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), AutoFormatDisable,
		Description("Gets the collection of items displayed in the editor's dropdown window."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Themeable(false), MergableProperty(false)
		]
		public new BootstrapListEditItemCollection Items { get { return (BootstrapListEditItemCollection)base.Items; } }
		[
		Category("Data"),
		DefaultValue(""),
		Description("Gets or sets the data source field that provides names of CSS classes that define images displayed within tag elements."),
		TypeConverter("System.Web.UI.Design.DataSourceViewSchemaConverter"),
		Localizable(false), Themeable(false), AutoFormatDisable
		]
		public new string IconCssClassField {
			// Reuses the base ImageUrlField storage to name a field holding CSS class names; the
			// hidden ImageUrlField property reads the same value, so assigning either one changes
			// both.
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}

		#region Properties features specific to the ClassName control

		[
		Category("Layout"),
		DefaultValue(true),
		AutoFormatEnable,
		Description("Gets or sets a value that specifies whether the drop down window's width is calculated automatically.")
		]
		public bool DropDownAutoWidth {
			// Stored on Properties; when false, GetCreateClientObjectProperties adds
			// dropDownAutoWidth=false to the client settings, and when true nothing is sent.
			get { return Properties.DropDownAutoWidth; }
			set { Properties.DropDownAutoWidth = value; }
		}

		#endregion

		[
		Category("Appearance"), AutoFormatEnable,
		Description("Provides access to the Tag Box control's rendering settings affecting features specific to the Bootstrap framework."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public BootstrapTagBoxBootstrapSpecificSettings SettingsBootstrap {
			// Read-only access to the Bootstrap rendering settings held by the properties object;
			// callers change the returned object rather than replacing it.
			get { return Properties.SettingsBootstrap; }
		}

		[
		Category("Settings"),
		Description("Provides access to the help text settings within the editor."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable
		]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			// Casts the base help text settings to the Bootstrap type, so it relies on the base
			// property already holding that type.
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}
		[
		Category("Settings"),
		Description("Provides access to the editor caption settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable
		]
		public new BootstrapEditorCaptionSettings CaptionSettings {
			// Taken from Properties rather than base; GetRequiredMark and GetOptionalMark read
			// their mark text from this same object.
			get { return Properties.CaptionSettings; }
		}
		[
		Category("Validation"),
		Description("Gets the editor's validation settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable
		]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// Same casting pattern as HelpTextSettings: the base validation settings must already
			// be the Bootstrap subtype.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		[
		Category("Client-Side"), AutoFormatDisable,
		Description("Gets an object that lists the client-side events specific to the BootstrapTagBox."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		MergableProperty(false)
		]
		public new BootstrapTagBoxClientSideEvents ClientSideEvents {
			// The client event list is exposed under the Bootstrap type by casting the base
			// object, which must already be that type.
			get { return (BootstrapTagBoxClientSideEvents)base.ClientSideEvents; }
		}

		#region Events

		[
		Category("Action"),
		Description("Fires when the collection of selected values have been changed.")
		]
		public event EventHandler TagsChanged {
			// Handlers go into the control's Events list under the properties object's
			// token-changed key, so they are invoked only by code that looks up that same key.
			add { Events.AddHandler(Properties.EventTokensChanged, value); }
			remove { Events.RemoveHandler(Properties.EventTokensChanged, value); }
		}

		[
		Category("Action"),
		Description("Serves as a notification that the Tag Box contains custom tags.")]
		public event BootstrapTagBoxCustomTagsAddedEventHandler CustomTagsAdded
		{
			// Stored under the custom-tokens-added key; OnCustomTagsAdded reads the same key and
			// expects this delegate type.
			add { Events.AddHandler(Properties.EventCustomTokensAdded, value); }
			remove { Events.RemoveHandler(Properties.EventCustomTokensAdded, value); }
		}

		#endregion Events

		#region Hidden Base Properties

		/// <summary>
		/// Every override and new member from here to the end of the region only delegates to base;
		/// the attributes hide it from the property grid, markup serialization and IntelliSense
		/// without changing behavior.
		/// </summary>
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override BackgroundImage BackgroundImage {
			// Get-only overrides hand back the base object, so code can still change its contents
			// even though the property is hidden.
			get { return base.BackgroundImage; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override FontInfo Font {
			get { return base.Font; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never), Localizable(false)
		]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new EditorCaptionCellStyle CaptionCellStyle {
			// Members declared with new hide rather than override, so a call through a base-typed
			// reference reaches the base member directly; both paths give the same result because
			// these bodies only delegate.
			get { return base.CaptionCellStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new EditorCaptionStyle CaptionStyle {
			get { return base.CaptionStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageFolder {
			get { return base.ImageFolder; }
			set { base.ImageFolder = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public override EditorDecorationStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new int Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new EditButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenStyle {
			get { return base.TokenStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenHoverStyle {
			get { return base.TokenHoverStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenTextStyle {
			get { return base.TokenTextStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenBoxInputStyle {
			get { return base.TokenBoxInputStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenRemoveButtonStyle {
			get { return base.TokenRemoveButtonStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ExtendedStyleBase TokenRemoveButtonHoverStyle {
			get { return base.TokenRemoveButtonHoverStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		PersistenceMode(PersistenceMode.Attribute)
		]
		public new ButtonImageProperties ButtonEditEllipsisImage {
			get { return base.ButtonEditEllipsisImage; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new Paddings Paddings {
			get { return base.Paddings; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool AccessibilityCompliant {
			// Re-declared without a setter, so through this type the value can only be read.
			get { return base.AccessibilityCompliant; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public DevExpress.Utils.DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new EditorRootStyle RootStyle {
			get { return base.RootStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new HorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool AutoResizeWithContainer {
			get { return base.AutoResizeWithContainer; }
			set { base.AutoResizeWithContainer = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new CustomButtonsPosition CustomButtonsPosition {
			get { return base.CustomButtonsPosition; }
			set { base.CustomButtonsPosition = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		PersistenceMode(PersistenceMode.Attribute)
		]
		public new DataSecurityMode DataSecurityMode {
			get { return base.DataSecurityMode; }
			set { base.DataSecurityMode = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new Unit DropDownHeight {
			get { return base.DropDownHeight; }
			set { base.DropDownHeight = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new Unit DropDownWidth {
			get { return base.DropDownWidth; }
			set { base.DropDownWidth = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new AnimationType AnimationType {
			get { return base.AnimationType; }
			set { base.AnimationType = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new PopupHorizontalAlign PopupHorizontalAlign {
			get { return base.PopupHorizontalAlign; }
			set { base.PopupHorizontalAlign = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new PopupVerticalAlign PopupVerticalAlign {
			get { return base.PopupVerticalAlign; }
			set { base.PopupVerticalAlign = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new DevExpress.Utils.DefaultBoolean RenderIFrameForPopupElements {
			get { return base.RenderIFrameForPopupElements; }
			set { base.RenderIFrameForPopupElements = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool ShowShadow {
			get { return base.ShowShadow; }
			set { base.ShowShadow = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new LoadingPanelStyle LoadingPanelStyle {
			get { return base.LoadingPanelStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ListBoxItemStyle ItemStyle {
			get { return base.ItemStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new AppearanceStyleBase ListBoxStyle {
			get { return base.ListBoxStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ImageProperties LoadingPanelImage {
			get { return base.LoadingPanelImage; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ImageProperties ItemImage {
			get { return base.ItemImage; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new string ImageUrlField {
			// Shares storage with IconCssClassField; hidden here so the Bootstrap name is the one
			// designers show.
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new BootstrapEditButtonCollection Buttons {
			// Relies on the base button collection being a BootstrapEditButtonCollection for the
			// cast to succeed.
			get { return (BootstrapEditButtonCollection)base.Buttons; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public BootstrapDropDownButton DropDownButton {
			// Casts the base dropdown button to its Bootstrap subtype; the base object must
			// already be that type.
			get { return (BootstrapDropDownButton)base.DropDownButton; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public BootstrapClearButton ClearButton {
			// Same cast pattern for the clear button, exposed only to code and not to designers.
			get { return (BootstrapClearButton)base.ClearButton; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)
		]
		public new TokenCollection Tokens {
			// Same storage as Tags; hidden so that markup and designers use the tag-named property
			// and its converter.
			get { return base.Tokens; }
			set { base.Tokens = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool AllowCustomTokens {
			// Shares its value with AllowCustomTags.
			get { return base.AllowCustomTokens; }
			set { base.AllowCustomTokens = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)
		]
		public new bool CaseSensitiveTokens {
			// Shares its value with CaseSensitiveTags.
			get { return base.CaseSensitiveTokens; }
			set { base.CaseSensitiveTokens = value; }
		}

		#endregion

		#region Hidden Events

		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler<ListBoxItemTextCellPreparedEventArgs> ItemTextCellPrepared {
			// Hidden events forward add and remove straight to the base events, so handlers
			// attached here behave exactly as on the base control.
			add { base.ItemTextCellPrepared += value; }
			remove { base.ItemTextCellPrepared -= value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler<ListBoxItemRowPreparedEventArgs> ItemRowPrepared {
			add { base.ItemRowPrepared += value; }
			remove { base.ItemRowPrepared -= value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new event EventHandler TokensChanged {
			// Forwards to the base event, while TagsChanged registers through the Events list
			// under the properties key.
			add { base.TokensChanged += value; }
			remove { base.TokensChanged -= value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new event TokenBoxCustomTokensAddedEventHandler CustomTokensAdded {
			// Forwards to the base event; the tag-named CustomTagsAdded is raised through
			// OnCustomTagsAdded instead.
			add { base.CustomTokensAdded += value; }
			remove { base.CustomTokensAdded -= value; }
		}

		#endregion

		#region IBootstrapEditorCssClassesOwner

		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			// Explicit implementation so shared Bootstrap editor code can reach the CSS classes
			// through the base type; it goes through the lazy getter, so the object is created on
			// demand.
			get { return CssClasses; }
		}
		#endregion

		#region IBootstrapListBoxTemplatesContainerOwner

		DevExpress.Web.Bootstrap.Internal.BootstrapListBoxTemplatesClientRenderHelper IBootstrapListBoxTemplatesContainerOwner.ClientRenderHelper {
			get {
				// Goes through ListBox, which is null until CreateControlHierarchy has added the
				// first child, so this getter needs the control hierarchy to exist; the cast needs
				// the list box to be a BootstrapListBox.
				BootstrapListBox listBox = (BootstrapListBox)ListBox;
				return listBox.TemplatesClientRenderHelper;
			}
		}
		#endregion

		/// <summary>
		/// Gives the base licensing check this type, matching the constructor's ValidateLicense
		/// call.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapTagBox);
		}

		/// <summary>
		/// Typed view of the base properties object; the cast succeeds because CreateProperties
		/// below creates a BootstrapTagBoxProperties.
		/// </summary>
		protected internal new BootstrapTagBoxProperties Properties { get { return (BootstrapTagBoxProperties)base.Properties; } }

		protected override EditPropertiesBase CreateProperties() {
			// Supplies the properties subtype that every Properties cast, event key and settings
			// getter in this class depends on.
			return new BootstrapTagBoxProperties(this);
		}

		/// <summary>
		/// Raises access from protected to protected internal so other types in this assembly, such
		/// as renderers, can query button state.
		/// </summary>
		protected internal bool IsButtonEnabled(EditButton button) {
			return base.IsButtonEnabled(button);
		}
		/// <summary>
		/// Raises access so caption text computed by the base class can be read from within the
		/// assembly.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		protected internal string GetRequiredMark() {
			// Returns an empty string when the base decides the required mark should not show;
			// otherwise returns the mark text from CaptionSettings, which may itself be empty.
			if(!base.ShowRequiredMark())
				return "";
			return CaptionSettings.RequiredMark;
		}
		protected internal string GetOptionalMark() {
			// Mirrors GetRequiredMark for the optional mark, using the base ShowOptionalMark check
			// and CaptionSettings.OptionalMark.
			if(!base.ShowOptionalMark())
				return "";
			return CaptionSettings.OptionalMark;
		}

		/// <summary>
		/// Replaces the base notification path: the custom token strings are wrapped in tag-named
		/// event args and raised only through OnCustomTagsAdded.
		/// </summary>
		protected override void RaiseCustomTokenAddedCore(IEnumerable<string> customTokens) {
			OnCustomTagsAdded(new BootstrapTagBoxCustomTagsAddedEventArgs(customTokens));
		}
		protected void OnCustomTagsAdded(BootstrapTagBoxCustomTagsAddedEventArgs e) {
			// The as cast yields null both when no handler was added and when the stored delegate
			// is of another type, so in either case nothing is raised.
			BootstrapTagBoxCustomTagsAddedEventHandler handler = Events[Properties.EventCustomTokensAdded] as BootstrapTagBoxCustomTagsAddedEventHandler;
			if(handler != null)
				handler(this, e);
		}
		/// <summary>
		/// Does not call base, so only the Bootstrap system CSS is registered; DesignMode is passed
		/// through so registration can differ in the designer.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		public override void RegisterEditorIncludeScripts() {
			// Registers the base editor scripts first, then the shared Bootstrap scripts, and only
			// then the tag box script, so the tag box script comes last.
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapTagBox), BSTagBoxScriptResourceName);
		}
		protected internal override ASPxListBox ListBox {
			get {
				// Reads the first child control; when that child is not a BootstrapTagBoxControl
				// the property returns null instead of throwing.
				BootstrapTagBoxControl control = Controls[0] as BootstrapTagBoxControl;
				if(control == null)
					return null;
				// The dropdown window control is cast to BootstrapListBox, the type
				// CreateListBoxControlCore creates.
				return (BootstrapListBox)control.DropDownWindowControl;
			}
		}
		protected override void CreateControlHierarchy() {
			// Adds the single child that the ListBox getter later reads back as Controls[0].
			Controls.Add(new BootstrapTagBoxControl(this));
		}
		protected override ASPxListBox CreateListBoxControlCore() {
			// Creates the Bootstrap list box from the shared list box properties; this is the type
			// the ListBox getter and ClientRenderHelper cast to.
			return new BootstrapListBox(this, Properties.ListBoxProperties);
		}
		/// <summary>
		/// Empty override, so the base dropdown preparation step does nothing for this control.
		/// </summary>
		protected override void PrepareDropDownControlHierarchy() { }
		protected override Control GetLoadDropDownOnDemandControl() {
			// Points on-demand dropdown loading at the list box, which is null until the control
			// hierarchy has been created.
			return ListBox;
		}
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			// Base entries are added first; loading panel entries are added only when a loading
			// panel exists and is enabled.
			base.GetCreateClientObjectProperties(properties);
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			// CSS classes are always sent; the dropDownAutoWidth key appears only when it is
			// false, so with the default true the client uses its own default.
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
			if(!DropDownAutoWidth)
				properties.Add("dropDownAutoWidth", false);
		}
		/// <summary>
		/// Name of the client-side class reported to the base client-object creation for this
		/// control.
		/// </summary>
		protected override string GetClientObjectClassName() { return "dx.BootstrapClientTagBox"; }

		protected override IStateManager[] GetStateManagedObjects() {
			// Merges the base state-managed objects with CssClasses so CSS class settings are
			// tracked and restored with view state; reading the property creates the object if it
			// does not exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
	}
}
