/*
 * Builds a Bootstrap-styled radio button list on top of ASPxRadioButtonList. It hides most of the
 * inherited appearance properties from designers and IntelliSense, and replaces the properties
 * object, item controls, client script, stylesheet registration and client class name with
 * Bootstrap versions. The typed accessors (Properties, CaptionSettings, ValidationSettings, Items)
 * cast objects the base class holds, so they depend on CreateProperties and the base creating
 * Bootstrap types. The lazily created CssClasses object is added to the view-state managed
 * objects. Caption text, marks and position reach item rendering through the explicit
 * IBootstrapListItemCaptionOwner members.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Puts the control in the toolbox under its own tab and ties licensing to
	/// BootstrapLicenseProvider. The designer is named by an assembly-qualified string rather than
	/// a type reference.
	/// </summary>
	[
	DXWebToolboxItem(true),
    LicenseProvider(typeof(Internal.BootstrapLicenseProvider)),
    Designer("DevExpress.Web.Bootstrap.Design.BootstrapListEditDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DXClientDocumentationProviderWeb("BootstrapRadioButtonList")
	]
	public class BootstrapRadioButtonList : ASPxRadioButtonList, ISimpleRenderControl, IBootstrapEditorCssClassesOwner, IBootstrapListItemCaptionOwner {
		/// <summary>
		/// The embedded script resource for the client list editor. RegisterEditorIncludeScripts
		/// registers it under typeof(BootstrapListBox). It is protected internal, so other classes
		/// in the assembly can refer to the same name.
		/// </summary>
		protected internal const string BSListEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.ListEdit.js";
        /// <summary>
        /// Stays null until the CssClasses getter is first read. GetStateManagedObjects reads that
        /// getter, so view-state handling also creates the object.
        /// </summary>
        BootstrapRadioButtonListCssClasses cssClasses = null;
        /// <summary>
        /// The license check runs in the constructor, so every instance runs it, whether created in
        /// markup, in code or by a designer.
        /// </summary>
        public BootstrapRadioButtonList() {
            LicenseUtils.ValidateLicense(typeof(BootstrapRadioButtonList));
        }
	    /// <summary>
	    /// Reports this class as the licensed type, the same type the constructor passes to
	    /// ValidateLicense.
	    /// </summary>
	    protected override Type GetLicenseType() {
	        return typeof(BootstrapRadioButtonList);
	    }
        #region Hidden Properties
        /// <summary>
        /// Every member in this region only forwards to the base member. The attributes hide it
        /// from IntelliSense, the property grid and designer serialization. Values set in code or
        /// markup still reach the base because the setters pass them through.
        /// </summary>
        [
        EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false),
        ]
        public override string Theme {
            get { return base.Theme; }
            set { base.Theme = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override string CssFilePath {
            get { return base.CssFilePath; }
            set { base.CssFilePath = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override string CssPostfix {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Color BackColor {
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override BorderWrapper Border { get { return base.Border; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Border BorderBottom { get { return base.BorderBottom; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Border BorderLeft { get { return base.BorderLeft; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Border BorderRight { get { return base.BorderRight; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Border BorderTop { get { return base.BorderTop; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Color BorderColor {
            get { return base.BorderColor; }
            set { base.BorderColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override BorderStyle BorderStyle {
            get { return base.BorderStyle; }
            set { base.BorderStyle = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Unit BorderWidth {
            get { return base.BorderWidth; }
            set { base.BorderWidth = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override FontInfo Font { get { return base.Font; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override Color ForeColor {
            get { return base.ForeColor; }
            set { base.ForeColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), Localizable(false)]
        public override string CssClass {
            get { return base.CssClass; }
            set { base.CssClass = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override string Cursor {
            get { return base.Cursor; }
            set { base.Cursor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new ImagesBase ParentImages {
            get { return base.ParentImages; }
            set { base.ParentImages = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new StylesBase ParentStyles {
            get { return base.ParentStyles; }
            set { base.ParentStyles = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override bool EnableFocusedStyle {
            get { return base.EnableFocusedStyle; }
            set { base.EnableFocusedStyle = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorDecorationStyle RadioButtonFocusedStyle { get { return base.RadioButtonFocusedStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorDecorationStyle RadioButtonStyle { get { return base.RadioButtonStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new ImageProperties ItemImage { get { return base.ItemImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new InternalCheckBoxImageProperties CheckedImage { get { return base.CheckedImage; } }
        /// <summary>
        /// Forwards to the base UncheckedImage like the other image properties, with the same
        /// hiding attributes.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public InternalCheckBoxImageProperties UncheckedImage { get { return base.UncheckedImage; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new Paddings Paddings { get { return base.Paddings; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new Unit ItemSpacing {
            get { return base.ItemSpacing; }
            set { base.ItemSpacing = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new Unit TextSpacing {
            get { return base.TextSpacing; }
            set { base.TextSpacing = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new TextAlign TextAlign {
            get { return base.TextAlign; }
            set { base.TextAlign = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool TextWrap {
            get { return base.TextWrap; }
            set { base.TextWrap = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool Native {
            get { return base.Native; }
            set { base.Native = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ImageFolder {
            get { return base.ImageFolder; }
            set { base.ImageFolder = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string SpriteCssFilePath {
            get { return base.SpriteCssFilePath; }
            set { base.SpriteCssFilePath = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string SpriteImageUrl {
            get { return base.SpriteImageUrl; }
            set { base.SpriteImageUrl = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool AccessibilityCompliant {
            get { return base.AccessibilityCompliant; }
            set { base.AccessibilityCompliant = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new DefaultBoolean RightToLeft {
            get { return base.RightToLeft; }
            set { base.RightToLeft = value; }
        }
        /// <summary>
        /// Only RepeatLayout is hidden. RepeatDirection stays public and drives the "hor" class
        /// added in PrepareControlHierarchy.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new RepeatLayout RepeatLayout {
            get { return base.RepeatLayout; }
            set { base.RepeatLayout = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false),
        ]
        public new string ImageUrlField {
            get { return base.ImageUrlField; }
            set { base.ImageUrlField = value; }
        }
        #endregion
        /// <summary>
        /// Created once on first access with this control as owner, then the same instance is
        /// returned. InnerProperty persistence makes markup describe it as a nested element.
        /// </summary>
        [
        Category("Appearance"),
        DescriptionAttribute("Provides access to CSS classes applied to visual elements of the Radio Button List control."),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        AutoFormatEnable
        ]
        public BootstrapRadioButtonListCssClasses CssClasses {
            get {
                if(cssClasses == null)
                    cssClasses = new BootstrapRadioButtonListCssClasses(this);
                return cssClasses;
            }
        }
        #region Editor Caption Settings
        /// <summary>
        /// Holds no state of its own. It returns the settings stored on the Bootstrap properties
        /// object, so caption settings travel with Properties.
        /// </summary>
        [
        Category("Settings"),
        DescriptionAttribute("Provides access to the editor caption settings."),
        PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public BootstrapEditorCaptionSettings CaptionSettings {
            get { return Properties.CaptionSettings; }
        }
        #endregion
        #region ValidationSettings
        /// <summary>
        /// Hides the base property with a Bootstrap-typed one. The cast throws InvalidCastException
        /// if the base ever holds a different settings type.
        /// </summary>
        [
        Category("Validation"),
        DescriptionAttribute("Gets the editor's validation settings."),
        PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
        ]
        public new BootstrapEditorValidationSettings ValidationSettings {
            get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
        }
        #endregion
        /// <summary>
        /// Re-types the base item collection as BootstrapListEditItemCollection. The cast requires
        /// the base collection to be that type; otherwise it throws InvalidCastException.
        /// </summary>
        [
        Category("Misc"),
        DescriptionAttribute("Gets the collection of items in the Radio Button List"),
        PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        MergableProperty(false), NotifyParentProperty(true), Themeable(false), AutoFormatDisable
        ]
        public new BootstrapListEditItemCollection Items {
            get { return (BootstrapListEditItemCollection)base.Items; }
        }
        /// <summary>
        /// The cast is valid only while base.Properties is the object built by CreateProperties
        /// below. Changing one without the other makes this accessor and CaptionSettings throw.
        /// </summary>
        protected internal new BootstrapRadioButtonListProperties Properties { get { return (BootstrapRadioButtonListProperties)base.Properties; } }
        protected override EditPropertiesBase CreateProperties() {
            return new BootstrapRadioButtonListProperties(this);
        }
        /// <summary>
        /// Re-exposes the base caption lookup as protected internal so assembly code can call it.
        /// IBootstrapListItemCaptionOwner.Caption reads the caption through this method.
        /// </summary>
        protected internal new string GetActualCaption() {
            return base.GetActualCaption();
        }
        /// <summary>
        /// Returns an empty string rather than the configured text when ShowRequiredMark says no.
        /// For example, with RequiredMark set to "*" and ShowRequiredMark false, callers get "".
        /// </summary>
        protected internal string GetRequiredMark() {
            if(!ShowRequiredMark()) return "";
            return CaptionSettings.RequiredMark;
        }
        /// <summary>
        /// Same pattern as GetRequiredMark. OptionalMark text is returned only when
        /// ShowOptionalMark is true; otherwise the result is "".
        /// </summary>
        protected internal string GetOptionalMark() {
            if(!ShowOptionalMark()) return "";
            return CaptionSettings.OptionalMark;
        }
        /// <summary>
        /// Names the design-time items-owner type by string. Designer code resolves it, and this
        /// assembly holds no reference to it.
        /// </summary>
        protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapListEditItemsOwner";
        }
        /// <summary>
        /// Does not call the base, so this registers only the Bootstrap system CSS through
        /// BootstrapRenderUtils, not the base theme stylesheets.
        /// </summary>
        public override void RegisterStyleSheets() {
            BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
        }
        /// <summary>
        /// Ties inclusion of the state script to whether client script is enabled for this control.
        /// </summary>
        protected override bool IsStateIncludeScriptEnabled() {
            return IsScriptEnabled();
        }
        /// <summary>
        /// Keeps the base editor scripts, then adds the Bootstrap base scripts and finally
        /// ListEdit.js, in that order. The script is registered under typeof(BootstrapListBox), not
        /// this class.
        /// </summary>
        public override void RegisterEditorIncludeScripts() {
            base.RegisterEditorIncludeScripts();
            BootstrapRenderUtils.RegisterBaseScripts(Page);
            RegisterIncludeScript(typeof(BootstrapListBox), BSListEditScriptResourceName);
        }
        /// <summary>
        /// The index and item arguments are not used. Each call returns a new
        /// BootstrapRadioButtonListItemControl owned by this list, so any per-item setup happens
        /// outside this method.
        /// </summary>
        protected override ASPxCheckBox CreateItemControlCore(int index, ListEditItem item) {
            return new BootstrapRadioButtonListItemControl(this);
        }
        /// <summary>
        /// Supplies the Bootstrap items container, built over the list returned by GetItemsList, in
        /// place of the base one.
        /// </summary>
        protected override DevExpress.Web.Internal.ItemsControl<ListEditItem> GetCreateControl() { return new BootstrapButtonListItemsControlBase<BootstrapRadioButtonList>(this, GetItemsList()); }
        /// <summary>
        /// Runs after the base builds the hierarchy, so the "hor" class is added to the classes the
        /// base has already prepared. For example, RepeatDirection.Horizontal adds "hor"; Vertical
        /// leaves the classes unchanged.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(RepeatDirection == RepeatDirection.Horizontal)
                DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(this, "hor");
        }
        /// <summary>
        /// Name of the client-side class created for this control. It must match a class defined in
        /// the registered client scripts.
        /// </summary>
        protected override string GetClientObjectClassName() {
            return "dx.BootstrapClientRadioButtonList";
        }
        /// <summary>
        /// Appends CssClasses to the base array so it takes part in view-state tracking, saving and
        /// loading with the other managed objects. Reading CssClasses here creates it if it was
        /// still null.
        /// </summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
        }
        /// <summary>
        /// Explicit interface members route to the same objects as the public API. Here the owned
        /// CssClasses instance is returned typed as its base class.
        /// </summary>
        BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
        /// <summary>
        /// The caption comes from GetActualCaption, not straight from CaptionSettings.
        /// </summary>
        string IBootstrapListItemCaptionOwner.Caption { get { return GetActualCaption(); } }
        /// <summary>
        /// Position is read straight from CaptionSettings, so it follows the properties object.
        /// </summary>
        BootstrapCaptionPosition IBootstrapListItemCaptionOwner.CaptionPosition { get { return CaptionSettings.Position; } }
        /// <summary>
        /// Returns the same CssClasses instance, typed as the list-edit CSS classes the caption
        /// renderer expects.
        /// </summary>
        BootstrapListEditCssClasses IBootstrapListItemCaptionOwner.CssClasses { get { return CssClasses; } }
        /// <summary>
        /// Gives "" when the required mark is not shown, so callers can use the value without a
        /// null check in that case.
        /// </summary>
        string IBootstrapListItemCaptionOwner.RequiredMark { get { return GetRequiredMark(); } }
        /// <summary>
        /// Gives "" when the optional mark is not shown, as GetOptionalMark decides.
        /// </summary>
        string IBootstrapListItemCaptionOwner.OptionalMark { get { return GetOptionalMark(); } }
        /// <summary>
        /// Reads Hidden from CaptionSettings, stored on the Bootstrap properties object.
        /// </summary>
        bool IBootstrapListItemCaptionOwner.HiddenCaption { get { return CaptionSettings.Hidden; } }
    }
}
