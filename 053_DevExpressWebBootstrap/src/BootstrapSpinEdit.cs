#pragma warning disable 1591

namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Security.Permissions;
	using System.Web;
	using System.Web.UI;
	using System.Web.UI.HtmlControls;
	using System.Web.UI.WebControls;

	using DevExpress.Data.Filtering;
	using DevExpress.Utils;
	using DevExpress.Web;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.Web.Bootstrap;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>
	/// The toolbox, designer and license-provider attributes refer to types by assembly-qualified
	/// strings, so the designer is resolved at design time by name. The toolbox tab and designer
	/// strings name the same 18.1 version, and that version must match the design assembly that is
	/// actually deployed.
	/// </summary>
	[ToolboxTabName("DX.18.1: Bootstrap Controls"), DXWebToolboxItem(true), Designer("DevExpress.Web.Bootstrap.Design.BootstrapButtonEditDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
	[DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapSpinEdit")]
	public class BootstrapSpinEdit : ASPxSpinEdit, ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		/// <summary>
		/// Name of the embedded script resource. RegisterEditorIncludeScripts registers it against
		/// typeof(BootstrapSpinEdit), so it is looked up in this type's assembly.
		/// </summary>
		protected internal const string BSSpinEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.SpinEdit.js";
		/// <summary>
		/// Backing field for CssClasses. It stays null until the getter first runs.
		/// </summary>
		private BootstrapSpinEditCssClasses cssClasses;
		/// <summary>
		/// base() runs before the body, so the whole inherited construction, including property
		/// creation through CreateProperties, finishes before the license check is made.
		/// </summary>
		public BootstrapSpinEdit() : base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapSpinEdit));
		}
		[Category("Appearance"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Provides access to CSS classes applied to visual elements of the Spin Edit control.")]
		public BootstrapSpinEditCssClasses CssClasses {
			get {
				// Lazily creates the class set with this control as owner and then returns the
				// same instance on every call. That matters because GetStateManagedObjects and the
				// interface property must share one object for its view state to be tracked and
				// restored.
				if(cssClasses == null) {
					cssClasses = new BootstrapSpinEditCssClasses(this);
				}
				return cssClasses;
			}
		}
		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Provides access to an editor's help text settings."), ]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }
		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Provides access to the editor caption settings."), ]
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		[Category("Validation"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Gets the editor's validation settings.")]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		#region Theme and StyleSheet
		/// <summary>
		/// Theme, CSS file path and postfix are hidden from tooling, but assignments still reach
		/// the base. Code that sets them keeps compiling and still affects the base control.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; } 
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		#endregion
		#region Skip Styles
		/// <summary>
		/// From here the style members only hide themselves. Setters forward unchanged, and the
		/// members that have only getters return the base's own style objects, which callers can
		/// still mutate.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override FontInfo Font {
			get { return base.Font; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		#endregion
		#region Skip EditBase Styles
		/// <summary>
		/// Editor caption, focus, validation and help styles are hidden in the same way. Caption
		/// and help text are configured through CaptionSettings, HelpTextSettings and CssClasses
		/// instead.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionCellStyle CaptionCellStyle {
			get { return base.CaptionCellStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionStyle CaptionStyle {
			get { return base.CaptionStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageFolder {
			get { return base.ImageFolder; }
			set { base.ImageFolder = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new int Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}
		#endregion
		#region Skip EditorBase styles
		/// <summary>
		/// Button styles, the ellipsis image, paddings and read-only style are hidden. The ellipsis
		/// image keeps attribute persistence but is still hidden from serialization.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage {
			get { return base.ButtonEditEllipsisImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings Paddings {
			get { return base.Paddings; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		#endregion
		#region Skip SpinEdit Styles
		/// <summary>
		/// All four spin button style objects are hidden. Spin buttons are configured only through
		/// the SpinButtons settings object below.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new SpinButtonStyle DecrementButtonStyle {
			get { return base.DecrementButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new SpinButtonStyle IncrementButtonStyle {
			get { return base.IncrementButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new SpinButtonStyle LargeDecrementButtonStyle {
			get { return base.LargeDecrementButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new SpinButtonStyle LargeIncrementButtonStyle {
			get { return base.LargeIncrementButtonStyle; }
		}
		#endregion
		#region Skip EditControl properties
		/// <summary>
		/// Layout and rendering switches inherited from the edit control are hidden too. Each one
		/// still forwards to the base, so setting, for example, Native or Height in code is not
		/// ignored by this class.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new CustomButtonsPosition CustomButtonsPosition {
			get { return base.CustomButtonsPosition; }
			set { base.CustomButtonsPosition = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorRootStyle RootStyle {
			get { return base.RootStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AutoResizeWithContainer {
			get { return base.AutoResizeWithContainer; }
			set { base.AutoResizeWithContainer = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		#endregion
		/// <summary>
		/// Reports this class, not the base spin editor, as the type whose license is checked.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapSpinEdit);
		}
		/// <summary>
		/// Re-types the inherited properties object. The cast holds because CreateProperties below
		/// is what the base uses to build it. Returning anything else there would make every access
		/// here throw.
		/// </summary>
		protected internal new BootstrapSpinEditProperties Properties {
			get  { return (BootstrapSpinEditProperties)base.Properties; }
		}
		/// <summary>
		/// Factory override that creates this control's properties object with this control as
		/// owner.
		/// </summary>
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapSpinEditProperties(this);
		}
		/// <summary>
		/// The designer editor is named by string. The getter casts the base collection, so the
		/// base must create a BootstrapEditButtonCollection for this to work.
		/// </summary>
		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable, Description("Gets the collection of editor buttons."), Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new BootstrapEditButtonCollection Buttons {
			get { return (BootstrapEditButtonCollection)base.Buttons; }
		}
		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Gets the settings of the editor's Clear button.")]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("Gets the settings of the editor's spin buttons.")]
		public new BootstrapSpinButtons SpinButtons { get { return (BootstrapSpinButtons)base.SpinButtons; } }
		/// <summary>
		/// Re-exposes the protected base method as protected internal so that other types in this
		/// assembly can ask whether a button is enabled. The result comes unchanged from the base.
		/// </summary>
		protected internal bool IsButtonEnabled(EditButton button) {
			return base.IsButtonEnabled(button);
		}
		/// <summary>
		/// Same widening for the caption text: the base computes it and this only forwards.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		/// <summary>
		/// Returns the configured required mark only when ShowRequiredMark() says to show it,
		/// otherwise an empty string. For example, with RequiredMark "*" and ShowRequiredMark()
		/// false the result is "", so callers can append it without a null check.
		/// </summary>
		protected internal string GetRequiredMark() {
			return !ShowRequiredMark() ? String.Empty : CaptionSettings.RequiredMark;
		}
		/// <summary>
		/// Same pattern as GetRequiredMark, using ShowOptionalMark() and
		/// CaptionSettings.OptionalMark.
		/// </summary>
		protected internal string GetOptionalMark() {
			return !ShowOptionalMark() ? String.Empty : CaptionSettings.OptionalMark;
		}
		/// <summary>
		/// Designer-side helper type, named by string and resolved by that name only at design
		/// time.
		/// </summary>
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapButtonEditButtonsOwner";
		}
		/// <summary>
		/// Does not call the base, so only the Bootstrap system CSS is registered and the base
		/// editor's stylesheets are left out. DesignMode is passed through so design-time rendering
		/// can register differently.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// Order of registration: base editor scripts first, then the shared Bootstrap base
		/// scripts, then this control's own script.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapSpinEdit), BSSpinEditScriptResourceName);
		}
		/// <summary>
		/// Base properties are collected first, then the "cssClasses" entry is added from the
		/// current CssClasses. Reading CssClasses here creates the class set if it does not exist
		/// yet.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
		}
		/// <summary>
		/// The control's whole rendered tree is a single child control built around this instance.
		/// Rendering details therefore live in BootstrapSpinEditControl rather than here.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapSpinEditControl(this));
		}
		/// <summary>
		/// Empty override, so the base preparation step does not run for this control's hierarchy.
		/// </summary>
		protected override void PrepareControlHierarchy() { }
		/// <summary>
		/// Client-side object name used when the control creates its client instance.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientSpinEdit";
		}
		/// <summary>
		/// Appends CssClasses to the base list so its state is saved and loaded together with the
		/// control's other state-managed objects. Calling the getter creates the instance if
		/// needed.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
		/// <summary>
		/// Explicit interface implementation that hands out the same lazily created instance, typed
		/// as the shared base class.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
	}
}
#pragma warning restore 1591
