/*
 * Defines a button that renders with Bootstrap markup on top of the inherited web button. It hides
 * most inherited appearance, image and layout members from the property grid, IntelliSense and
 * designer serialization. It adds three lazily created settings objects: CSS classes,
 * Bootstrap-specific options and a badge. Rendering goes through one child control built in
 * CreateControlHierarchy, with the base preparation step left empty, while scripts and style
 * sheets are registered through the Bootstrap render helpers. The three settings objects join the
 * base view-state objects, so their values persist across postbacks. A second class derives a
 * scheduler button whose post-back, view-state, submit and validation flags always read false.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing;
	using System.Web.UI;
	using System.Web;
	using System.Web.UI.WebControls;
	using DevExpress.Data.Utils;
	using DevExpress.Data.Utils.ServiceModel;
	using DevExpress.Utils;
	using DevExpress.Utils.Design;
	using DevExpress.Web;
	using DevExpress.Utils.Imaging;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Rendering;
	using DevExpress.Web.Bootstrap.Internal;

	/// <summary>
	/// The attributes set the button's toolbox entry, its default markup and its design-time
	/// designer, and tie it to the Bootstrap license provider; the members below either hide
	/// inherited styling or add Bootstrap settings.
	/// </summary>
	[ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[ToolboxData("<{0}:BootstrapButton runat=\"server\" AutoPostBack=\"false\" Text=\"Button\"></{0}:BootstrapButton>")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapButtonDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[DXClientDocumentationProviderWebAttribute("BootstrapButton")]
	[DXWebToolboxItem(true)]
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	public class BootstrapButton : ASPxButton, ISimpleRenderControl, IBSBadgeOwner {
		/// <summary>
		/// Manifest resource name of the button's client script; RegisterIncludeScripts registers
		/// it against the BootstrapButton type after the base and shared Bootstrap scripts.
		/// </summary>
		protected internal const string BSButtonScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.Button.js";

		/// <summary>
		/// Backing fields for CssClasses, SettingsBootstrap and Badge. Each stays null until its
		/// property is first read, and GetStateManagedObjects reads all three, so a
		/// state-management pass always creates them.
		/// </summary>
		BootstrapButtonCssClasses cssClasses;
		BootstrapButtonBootstrapSpecificSettings settingsBootstrap;
		BootstrapBadgeProperties badge;
		
		/// <summary>
		/// The license check runs on every construction, derived classes included, and always
		/// checks against BootstrapButton, not the derived type.
		/// </summary>
		public BootstrapButton() 	{
			LicenseUtils.ValidateLicense(typeof(BootstrapButton));
		}

		#region Obsolete / Unsupported

		/// <summary>
		/// Each member in this region forwards straight to the base, so behaviour is unchanged. The
		/// attributes only hide the member from the property grid and IntelliSense and stop the
		/// designer from serializing it.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		#endregion

		/// <summary>
		/// The inherited inline-style members follow the same pattern. Values assigned in code
		/// still reach the base control; only design-time visibility changes.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor
		{
			get
			{
				return base.BackColor;
			}
			set
			{
				base.BackColor = value;
			}
		}
		/// <summary>
		/// Members such as BackgroundImage and the Border objects override just the getter and
		/// return the base object itself. Changing that object's properties in code therefore still
		/// changes the base control's state.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage
		{
			get
			{
				return base.BackgroundImage;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border
		{
			get
			{
				return base.Border;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom
		{
			get
			{
				return base.BorderBottom;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft
		{
			get
			{
				return base.BorderLeft;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight
		{
			get
			{
				return base.BorderRight;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop
		{
			get
			{
				return base.BorderTop;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BorderColor
		{
			get
			{
				return base.BorderColor;
			}
			set
			{
				base.BorderColor = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderStyle BorderStyle
		{
			get
			{
				return base.BorderStyle;
			}
			set
			{
				base.BorderStyle = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit BorderWidth
		{
			get
			{
				return base.BorderWidth;
			}
			set
			{
				base.BorderWidth = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font
		{
			get
			{
				return base.Font;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color ForeColor
		{
			get
			{
				return base.ForeColor;
			}
			set
			{
				base.ForeColor = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public override string CssClass
		{
			get
			{
				return base.CssClass;
			}
			set
			{
				base.CssClass = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)][DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override AppearanceSelectedStyle CheckedStyle
		{
			get
			{
				return base.CheckedStyle;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DisabledStyle DisabledStyle
		{
			get
			{
				return base.DisabledStyle;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper FocusRectBorder {
			get {
				return base.FocusRectBorder;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Paddings FocusRectPaddings {
			get {
				return base.FocusRectPaddings;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override AppearanceSelectedStyle HoverStyle
		{
			get
			{
				return base.HoverStyle;
			}
		}
		/// <summary>
		/// Image and the other members declared with new hide rather than override. The hiding
		/// attributes apply only when the member is reached through a BootstrapButton reference; an
		/// ASPxButton reference reaches the base member directly.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DevExpress.Web.CheckedButtonImageProperties Image {
			get {
				return base.Image;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new ImagePosition ImagePosition {
			get {
				return base.ImagePosition;
			}
			set {
				base.ImagePosition = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new Unit ImageSpacing {
			get {
				return base.ImageSpacing;
			}
			set {
				base.ImageSpacing = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings Paddings
		{
			get
			{
				return base.Paddings;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new HorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new VerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
			set { base.VerticalAlign = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new DefaultBoolean Wrap {
			get { return base.Wrap; }
			set { base.Wrap = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override AppearanceSelectedStyle PressedStyle {
			get {
				return base.PressedStyle;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonRenderMode RenderMode {
			get { return base.RenderMode; }
			set { base.RenderMode = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Localizable(false)]
		public new bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageUrl {
			get { return base.ImageUrl; }
			set { base.ImageUrl = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
	
		/// <summary>
		/// Created on first read with this control as owner. Because the property is virtual, a
		/// derived button can return its own class set, and GetStateManagedObjects persists
		/// whatever this getter returns.
		/// </summary>
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Button control.")]
		public virtual BootstrapButtonCssClasses CssClasses {
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapButtonCssClasses(this);
				return cssClasses;
			}
		}

		/// <summary>
		/// IsLink reads RenderOption from this object, so rendering creates the settings even when
		/// the markup never set them.
		/// </summary>
		[AutoFormatEnable]
		[Category("Appearance")]
		[Description("Provides access to the BootstrapButton's rendering settings affecting features specific to the Bootstrap framework.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapButtonBootstrapSpecificSettings SettingsBootstrap {
			get {
				if(settingsBootstrap == null)
					settingsBootstrap = new BootstrapButtonBootstrapSpecificSettings(this);
				return settingsBootstrap;
			}
		}

		/// <summary>
		/// Constructed with this control as owner. The control also implements IBSBadgeOwner, whose
		/// ProcessBadgeText HTML-encodes text.
		/// </summary>
		[Category("Misc")]
		[Description("Gets settings of a badge displayed within the button.")]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapBadgeProperties Badge {
			get {
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}

		#region overrides 

		/// <summary>
		/// Reports BootstrapButton as the license type, matching the type checked in the
		/// constructor.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapButton);
		}
		/// <summary>
		/// The base method is not called, so only the shared Bootstrap system CSS is registered;
		/// DesignMode is passed so registration can differ at design time.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// The state include-script check follows IsScriptEnabled, so the two can never disagree.
		/// </summary>
		protected override bool IsStateIncludeScriptEnabled() { return IsScriptEnabled();	}
		/// <summary>
		/// Registration order is base button scripts, then the shared Bootstrap scripts, then the
		/// button's own embedded script.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapButton), BSButtonScriptResourceName);
		}
		#endregion

		/// <summary>
		/// The whole render tree is one BootstrapButtonControl that receives this control; nothing
		/// else is added to Controls here.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapButtonControl(this));
		}
		/// <summary>
		/// Left empty, so none of the base preparation runs on the child hierarchy.
		/// </summary>
		protected override void PrepareControlHierarchy() { }
		/// <summary>
		/// True only when the Bootstrap render option is Link; any other option gives false.
		/// </summary>
		protected internal override bool IsLink() {
			return SettingsBootstrap.RenderOption == BootstrapRenderOption.Link;
		}

		/// <summary>
		/// Name of the client-side class instantiated for this control's client object.
		/// </summary>
		protected override string GetClientObjectClassName() { return "dx.BootstrapClientButton"; }
		/// <summary>
		/// Appends CssClasses, SettingsBootstrap and Badge to the base list. Reading them here
		/// creates any that are still null, so their state is tracked, saved and loaded alongside
		/// the base objects.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses, SettingsBootstrap, Badge);
		}
		/// <summary>
		/// Badge text is passed through the control's HtmlEncode, so markup characters in the text
		/// come out encoded rather than as tags.
		/// </summary>
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			return HtmlEncode(text);
		}
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	using System.ComponentModel;

	/// <summary>
	/// Scheduler variant: the client API is switched on in the constructor, while post-back, view
	/// state, submit behaviour and validation are pinned off.
	/// </summary>
	[ToolboxItem(false)]
	public class BootstrapSchedulerButton : BootstrapButton {
		/// <summary>
		/// EnableClientSideAPI is only set here, so unlike the pinned flags below, later code can
		/// still change it.
		/// </summary>
		public BootstrapSchedulerButton() {
			EnableClientSideAPI = true;
		}
		/// <summary>
		/// The setters discard the value and the getters always return false, so neither markup nor
		/// code can turn these behaviours back on.
		/// </summary>
		protected override bool AutoPostBackInternal {
			get { return false; }
			set { }
		}
		public override bool EnableViewState {
			get { return false; }
			set { }
		}
		public override bool UseSubmitBehavior {
			get { return false; }
			set { }
		}
		/// <summary>
		/// Only the getter is overridden: any inherited setter stays in place, but reading through
		/// this type always gives false.
		/// </summary>
		public override bool CausesValidation {
			get { return false; }
		}
	}
}
