/*
 * Provides a Bootstrap-styled date editor built on ASPxDateEdit. It replaces the base rendering
 * with a single child control that is created on first use and discarded again by
 * ClearDropDownControlFields. It re-exposes base settings objects under Bootstrap-specific types
 * by casting them, and these casts hold because CreateProperties supplies a
 * BootstrapDateEditProperties instance. Most inherited styling properties are hidden from
 * designers and markup but still pass values through to the base. On the client side it registers
 * Bootstrap CSS and scripts and sends its CSS classes and loading-panel settings to a client
 * object of a fixed class name.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The attributes wire the control into the designer, the toolbox and license checking. The
	/// IBootstrapEditorCssClassesOwner interface is satisfied by the explicit member at the end of
	/// the class, which returns CssClasses.
	/// </summary>
	[DXWebToolboxItem(true), Designer("DevExpress.Web.Bootstrap.Design.BootstrapDateEditDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapDateEdit")]
	[DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
	public class BootstrapDateEdit : ASPxDateEdit, DevExpress.Web.Internal.ISimpleRenderControl, Internal.IBootstrapEditorCssClassesOwner {
		/// <summary>
		/// Manifest resource name of the client script. RegisterEditorIncludeScripts registers it
		/// after the base, popup and Bootstrap base scripts.
		/// </summary>
		protected internal const string BSDateEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DateEdit.js";
		/// <summary>
		/// Cached child control. It is null until DateEditControl is first read, and it is reset to
		/// null by ClearDropDownControlFields so the next read builds a fresh one.
		/// </summary>
		private BootstrapDateEditControl dateEditControl;
		/// <summary>
		/// Backing field for CssClasses. It is created on first access, so it stays null until the
		/// getter or GetStateManagedObjects touches it.
		/// </summary>
		private BootstrapDateEditCssClasses cssClasses;
		/// <summary>
		/// Each construction validates the license against this exact type, not against the base
		/// editor type.
		/// </summary>
		public BootstrapDateEdit()
		{
			DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapDateEdit));
		}
		/// <summary>
		/// Reports this class as the licensed type, matching the type checked in the constructor.
		/// </summary>
		protected override System.Type GetLicenseType() {
			return typeof(BootstrapDateEdit);
		}
		/// <summary>
		/// Created on first read with this control as owner, and the same instance is returned
		/// afterwards. Content serialization plus InnerProperty persistence store its settings as a
		/// nested markup element rather than as an attribute.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to CSS classes applied to visual elements of the Date Edit control."),
		Category("Appearance"),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual BootstrapDateEditCssClasses CssClasses {
			get {
				if(cssClasses == null) {
					cssClasses = new BootstrapDateEditCssClasses(this);
				}
				return cssClasses;
			}
		}
		#region ASPxDateEdit overiding properties
		/// <summary>
		/// Hides the base property with a narrower type by a direct cast. If the base collection
		/// were not a BootstrapEditButtonCollection, the cast would throw InvalidCastException
		/// instead of returning null.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the collection of editor buttons."), Category("Settings"), AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }
		/// <summary>
		/// Same cast pattern as Buttons: the base ClearButton object is returned typed as
		/// BootstrapClearButton.
		/// </summary>
		[Description("Gets the settings of the editor's Clear button."), Category("Settings"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapClearButton ClearButton {
			get { return (BootstrapClearButton)base.ClearButton; }
		}
		/// <summary>
		/// Direct cast of the base drop-down button settings. An object of another type would raise
		/// InvalidCastException on read.
		/// </summary>
		[Description("Gets the settings of the editor's drop down button."), Category("Settings"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapDropDownButton DropDownButton {
			get { return (BootstrapDropDownButton)base.DropDownButton; }
		}
		/// <summary>
		/// Typed view of the base calendar settings. GetCalendar later copies shared settings from
		/// the base into the rendered calendar.
		/// </summary>
		[Description("Gets the settings of the editor's dropdown calendar."), Category("Settings"), AutoFormatEnable,
			PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapDateEditCalendarProperties CalendarProperties { get { return (BootstrapDateEditCalendarProperties)base.CalendarProperties; } }
		/// <summary>
		/// Typed view of the base time-section settings, obtained by the same direct cast.
		/// </summary>
		[Description("Gets the settings of the editor's drop-down window time section."), Category("Settings"), AutoFormatEnable,
			PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapDateEditTimeSectionProperties TimeSectionProperties { get { return (BootstrapDateEditTimeSectionProperties)base.TimeSectionProperties; } }
		/// <summary>
		/// Typed view of the base help text settings, obtained by the same direct cast.
		/// </summary>
		[Description("Provides access to an editor's help text settings."), Category("Settings"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }
		/// <summary>
		/// Unlike the neighbouring properties, this reads from the typed Properties object instead
		/// of casting a base member. GetRequiredMark and GetOptionalMark read their mark strings
		/// from here.
		/// </summary>
		[Description("Provides access to the editor caption settings."), Category("Settings"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		/// <summary>
		/// Typed view of the base validation settings. A mismatched runtime type throws on the
		/// cast.
		/// </summary>
		[Description("Gets the editor's validation settings."), Category("Validation"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		#region Bootstrap Editor Themes properties
		/// <summary>
		/// Theme, CssFilePath and CssPostfix are hidden from the property grid, excluded from
		/// designer serialization and hidden from code completion. Getters and setters still
		/// forward to the base unchanged.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		#endregion
		#region Hidden properties
		/// <summary>
		/// Every property in this region carries the same three attributes and simply forwards to
		/// the base member. Values set from code therefore still reach the base editor even though
		/// designers never show or persist them.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.FontInfo Font { get { return base.Font; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		/// <summary>
		/// Also marked non-localizable, so resource-based localization does not generate an entry
		/// for it.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[Localizable(false)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new MaskHintStyle MaskHintStyle { get { return base.MaskHintStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		/// <summary>
		/// Unlike the others in the region, this one declares attribute persistence, although
		/// designer serialization is still hidden.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never),
		PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DevExpress.Utils.DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.HorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } set { base.HorizontalAlign = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AutoResizeWithContainer { get { return base.AutoResizeWithContainer; } set { base.AutoResizeWithContainer = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }
		/// <summary>
		/// The getter forwards to the base, but the setter stores null in the base property
		/// whatever value is assigned.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string PopupCalendarOwnerID { get { return base.PopupCalendarOwnerID; } set { base.PopupCalendarOwnerID = null; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DevExpress.Utils.DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion
		#region Internal Properties
		/// <summary>
		/// Strongly typed access to the base Properties object. The cast succeeds because
		/// CreateProperties below creates the instance.
		/// </summary>
		protected internal new BootstrapDateEditProperties Properties {
			get { return (BootstrapDateEditProperties)base.Properties; }
		}
		#endregion
		/// <summary>
		/// Factory called by the base editor to build its properties object. Returning the
		/// Bootstrap subtype is what makes the Properties, CaptionSettings and related casts valid.
		/// </summary>
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapDateEditProperties(this);
		}
		#endregion
		/// <summary>
		/// Re-exposes the base method with protected internal access so that other code in the
		/// assembly can query button state. The result is the base result unchanged.
		/// </summary>
		protected internal new bool IsButtonEnabled(EditButton button) {
			return base.IsButtonEnabled(button);
		}
		/// <summary>
		/// Widens access to the base caption computation without altering its result.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		/// <summary>
		/// Returns an empty string when ShowRequiredMark is false, so callers can concatenate the
		/// result unconditionally. Otherwise it returns the configured RequiredMark text.
		/// </summary>
		protected internal string GetRequiredMark() {
			if(!ShowRequiredMark()) {
				return "";
			}
			return CaptionSettings.RequiredMark;
		}
		/// <summary>
		/// Mirrors GetRequiredMark: it returns an empty string unless ShowOptionalMark is true, and
		/// then returns CaptionSettings.OptionalMark.
		/// </summary>
		protected internal string GetOptionalMark() {
			if(!ShowOptionalMark()) {
				return "";
			}
			return CaptionSettings.OptionalMark;
		}
		/// <summary>
		/// Does not call the base implementation; only the system Bootstrap CSS is registered, with
		/// DesignMode passed through so the helper can tell design time from runtime.
		/// </summary>
		public override void RegisterStyleSheets() {
			Internal.BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// Registration order is base editor scripts, popup utilities, Bootstrap base scripts, and
		/// finally this control's own script resource.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			RegisterPopupUtilsScripts();
			Internal.BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapDateEdit), BSDateEditScriptResourceName);
		}
		/// <summary>
		/// Lazily creates the child control through the virtual factory and caches it. Reading this
		/// from CreateControlHierarchy or GetCalendar is what first builds it.
		/// </summary>
		protected BootstrapDateEditControl DateEditControl {
			get {
				if(dateEditControl == null) {
					dateEditControl = CreateDateEditControl();
				}
				return dateEditControl;
			}
		}
		/// <summary>
		/// Virtual factory so a subclass can return a derived control. It is called at most once
		/// per cache lifetime, because the getter stores the result.
		/// </summary>
		protected virtual BootstrapDateEditControl CreateDateEditControl() {
			return new BootstrapDateEditControl(this);
		}
		/// <summary>
		/// Does not call the base; the whole rendered hierarchy is the single cached child control.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(DateEditControl);
		}
		/// <summary>
		/// The base fields are cleared first, then the cached child is dropped. Without the reset,
		/// a rebuilt hierarchy would reuse the old control instance.
		/// </summary>
		protected override void ClearDropDownControlFields() {
			base.ClearDropDownControlFields();
			dateEditControl = null;
		}
		/// <summary>
		/// Intentionally empty, so the base drop-down hierarchy preparation is skipped and the
		/// child control alone supplies the content.
		/// </summary>
		protected override void PrepareDropDownControlHierarchy() { }
		/// <summary>
		/// Before returning the calendar owned by the child control, the editor's shared calendar
		/// settings are applied to it, so each call resyncs them. Calling this may create the child
		/// control.
		/// </summary>
		protected override ASPxCalendar GetCalendar() {
			ApplySharedPropertiesToCalendar(DateEditControl.Calendar.SharedProperties);
			return DateEditControl.Calendar;
		}
		/// <summary>
		/// Base properties are added first. Loading-panel properties are added only when a loading
		/// panel exists and is enabled; with either false they are omitted. The cssClasses entry is
		/// always added, and IDictionary.Add throws ArgumentException if that key is already
		/// present.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				Internal.BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
		}
		/// <summary>
		/// Name of the client-side class instantiated for this editor, expected to be defined by
		/// the registered date edit script.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientDateEdit";
		}
		/// <summary>
		/// Appends CssClasses to the base state-managed objects so its settings take part in view
		/// state tracking. Reading CssClasses here creates it if it does not exist yet.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return DevExpress.Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				new IStateManager[] { CssClasses }
			);
		}
		#region IBootstrapEditorCssClassesOwner
		/// <summary>
		/// Explicit interface member that returns the same lazily created CssClasses instance,
		/// typed as the shared base class.
		/// </summary>
		BootstrapEditorCssClassesBase Internal.IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		#endregion
	}
}
