/*
 * Server-side time editor for Bootstrap markup, built on ASPxTimeEdit. The constructor validates
 * the license, and CreateProperties supplies BootstrapTimeEditProperties. Several public settings
 * (help text, validation, buttons, clear and spin buttons) re-expose base objects cast to their
 * Bootstrap types, which relies on the base returning objects of those types. Rendering goes
 * through one lazily created BootstrapTimeEditControl child, while style sheets, scripts and a
 * client-side CSS class map are registered for the browser object named by
 * GetClientObjectClassName. Inherited appearance members are hidden from designers and forward
 * unchanged. CssClasses is created on demand and merged into view-state tracking.
 */
using DevExpress.Utils;
using DevExpress.Utils.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// License provider and design-time metadata. The designer is the button-edit designer, named
    /// by an assembly-qualified string and resolved by name at design time.
    /// </summary>
    [
    LicenseProvider(typeof(BootstrapLicenseProvider)),
    DXWebToolboxItem(true), ToolboxTabName("DX.18.1: Bootstrap Controls"),
    Designer("DevExpress.Web.Bootstrap.Design.BootstrapButtonEditDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
    DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapTimeEdit")
    ]
    public class BootstrapTimeEdit : ASPxTimeEdit, DevExpress.Web.Internal.ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
        /// <summary>
        /// Cached render child; the TimeEditControl getter creates it once and
        /// CreateControlHierarchy reuses it.
        /// </summary>
        BootstrapTimeEditControl timeEditControl;
        /// <summary>
        /// Backing field for CssClasses; it stays null until the getter first runs.
        /// </summary>
        BootstrapTimeEditCssClasses cssClasses;

        /// <summary>
        /// Validates the license against BootstrapTimeEdit itself, the same type GetLicenseType
        /// returns, so subclasses check this type too.
        /// </summary>
        public BootstrapTimeEdit()
            : base() {
            DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapTimeEdit));
        }
        /// <summary>
        /// CSS classes for the editor's visual elements, created on first read with this control as
        /// owner. GetCreateClientObjectProperties also reads it to send its client form to the
        /// browser, and GetStateManagedObjects reads it to track it in view state. Either call
        /// creates the instance if no earlier code did.
        /// </summary>
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
        PersistenceMode(PersistenceMode.InnerProperty),
        Category("Appearance"),
        Description("Provides access to CSS classes applied to visual elements of the Time Edit control.")
        ]
        public BootstrapTimeEditCssClasses CssClasses {
            get {
                if (cssClasses == null)
                    cssClasses = new BootstrapTimeEditCssClasses(this);
                return cssClasses;
            }
        }
        /// <summary>
        /// Typed view of the base help-text settings. The cast throws InvalidCastException unless
        /// the base object is a BootstrapTextEditHelpSettings.
        /// </summary>
        [Category("Settings"),
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Provides access to the help text settings within the editor."),
        PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapTextEditHelpSettings HelpTextSettings {
            get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
        }
        /// <summary>
        /// Caption settings come from the Bootstrap properties object, not from a field on this
        /// control. GetRequiredMark and GetOptionalMark read their text from here.
        /// </summary>
        [
        Category("Settings"),
        Description("Provides access to the editor caption settings."),
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty)
        ]
        public BootstrapEditorCaptionSettings CaptionSettings {
            get { return Properties.CaptionSettings; }
        }
        /// <summary>
        /// Typed view of the base validation settings, cast the same way as HelpTextSettings.
        /// </summary>
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
        PersistenceMode(PersistenceMode.InnerProperty),
        Category("Validation"),
        Description("Gets the editor's validation settings.")]
        public new BootstrapEditorValidationSettings ValidationSettings {
            get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
        }
        /// <summary>
        /// The members from here to ParentStyles only forward to the base. Their attributes hide
        /// them from the Properties window, IntelliSense and designer serialization, while
        /// assignments from code still reach the base.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Theme {
            get { return base.Theme; }
            set { base.Theme = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override string CssFilePath {
            get { return base.CssFilePath; }
            set { base.CssFilePath = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public override string CssPostfix {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color BackColor {
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BackgroundImage BackgroundImage {
            get { return base.BackgroundImage; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override BorderWrapper	Border {
            get { return base.Border; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderBottom {
            get { return base.BorderBottom; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override Border BorderLeft {
            get { return base.BorderLeft; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderRight {
            get { return base.BorderRight; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override Border BorderTop {
            get { return base.BorderTop; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override Color BorderColor {
            get { return base.BorderColor; }
            set { base.BorderColor = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public override BorderStyle BorderStyle {
            get { return base.BorderStyle; }
            set { base.BorderStyle = value; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override Unit BorderWidth {
            get { return base.BorderWidth; }
            set { base.BorderWidth = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FontInfo Font {
            get { return base.Font; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color ForeColor {
            get { return base.ForeColor; }
            set { base.ForeColor = value; }
        }
        [Localizable(false), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssClass {
            get { return base.CssClass; }
            set { base.CssClass = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Cursor {
            get { return base.Cursor; }
            set { base.Cursor = value; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override DisabledStyle DisabledStyle {
            get { return base.DisabledStyle; }
        }
        /// <summary>
        /// Members declared with 'new', such as this one, hide non-virtual base members. A caller
        /// holding an ASPxTimeEdit reference binds to the base member directly and gets the same
        /// value, because the hiding member only forwards.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditorCaptionCellStyle CaptionCellStyle {
            get { return base.CaptionCellStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new EditorCaptionStyle CaptionStyle {
            get { return base.CaptionStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public override bool EnableFocusedStyle {
            get { return base.EnableFocusedStyle; }
            set { base.EnableFocusedStyle = value; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override EditorDecorationStyle FocusedStyle {
            get { return base.FocusedStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new HelpTextStyle HelpTextStyle {
            get { return base.HelpTextStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new string ImageFolder {
            get { return base.ImageFolder; }
            set { base.ImageFolder = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override EditorDecorationStyle InvalidStyle {
            get { return base.InvalidStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override EditorDecorationStyle NullTextStyle {
            get { return base.NullTextStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new int Spacing {
            get { return base.Spacing; }
            set { base.Spacing = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditButtonStyle ButtonStyle {
            get { return base.ButtonStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ButtonImageProperties ButtonEditEllipsisImage {
            get { return base.ButtonEditEllipsisImage; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new Paddings Paddings {
            get { return base.Paddings; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ReadOnlyStyle ReadOnlyStyle {
            get { return base.ReadOnlyStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new SpinButtonStyle DecrementButtonStyle {
            get { return base.DecrementButtonStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new SpinButtonStyle IncrementButtonStyle {
            get { return base.IncrementButtonStyle; }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new CustomButtonsPosition CustomButtonsPosition {
            get { return base.CustomButtonsPosition; }
            set { base.CustomButtonsPosition = value; }
        }
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)]
        public new bool AccessibilityCompliant {
            get { return base.AccessibilityCompliant; }
            set { base.AccessibilityCompliant = value; }
        }
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public new DevExpress.Utils.DefaultBoolean RightToLeft {
            get { return base.RightToLeft; }
            set { base.RightToLeft = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditorRootStyle RootStyle {
            get { return base.RootStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string SpriteCssFilePath {
            get { return base.SpriteCssFilePath; }
            set { base.SpriteCssFilePath = value; }
        }
        [
        Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new string SpriteImageUrl {
            get { return base.SpriteImageUrl; }
            set { base.SpriteImageUrl = value; }
        }
        [
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new HorizontalAlign HorizontalAlign {
            get { return base.HorizontalAlign; }
            set { base.HorizontalAlign = value; }
        }
        [
        Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public new bool Native {
            get { return base.Native; }
            set { base.Native = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool AutoResizeWithContainer {
            get { return base.AutoResizeWithContainer; }
            set { base.AutoResizeWithContainer = value; }
        }
        [
        Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new ImagesBase ParentImages {
            get { return base.ParentImages; }
            set { base.ParentImages = value; }
        }
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public new StylesBase ParentStyles {
            get { return base.ParentStyles; }
            set { base.ParentStyles = value; }
        }

        /// <summary>
        /// Reports BootstrapTimeEdit as the licensed type, matching the constructor's check.
        /// </summary>
        protected override Type GetLicenseType() {
            return typeof(BootstrapTimeEdit);
        }
        /// <summary>
        /// Narrowed view of the base Properties; the cast holds because CreateProperties returns
        /// BootstrapTimeEditProperties. Protected internal access lets subclasses and code in the
        /// same assembly read it.
        /// </summary>
        protected internal new BootstrapTimeEditProperties Properties {
            get { return (BootstrapTimeEditProperties)base.Properties; }
        }
        /// <summary>
        /// Factory override for the properties object. Returning BootstrapTimeEditProperties is
        /// what makes the Properties and CaptionSettings reads valid.
        /// </summary>
        protected override EditPropertiesBase CreateProperties() {
            return new BootstrapTimeEditProperties(this);
        }
        /// <summary>
        /// Typed view of the base button collection. The cast throws InvalidCastException unless
        /// the base created a BootstrapEditButtonCollection.
        /// </summary>
        [
        Category("Settings"),
        Description("Gets the collection of editor buttons."),
        AutoFormatDisable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
        ]
        public new BootstrapEditButtonCollection Buttons {
            get { return (BootstrapEditButtonCollection)base.Buttons; }
        }
        /// <summary>
        /// Clear button settings, narrowed to BootstrapClearButton by the same kind of cast.
        /// </summary>
        [
        Category("Settings"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets the settings of the editor's Clear button."),
        AutoFormatEnable,
        PersistenceMode(PersistenceMode.InnerProperty)
        ]
        public new BootstrapClearButton ClearButton { 
            get { return (BootstrapClearButton)base.ClearButton; }
        }
        /// <summary>
        /// Spin button settings narrowed to BootstrapSimpleSpinButtons; the cast assumes the base
        /// created that type.
        /// </summary>
        [
        Category("Settings"),
        Description("Gets the settings of the editor's spin buttons."),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatEnable
        ]
        public new BootstrapSimpleSpinButtons SpinButtons {
            get { return (BootstrapSimpleSpinButtons)base.SpinButtons; }
        }
        /// <summary>
        /// Re-declares the base check with protected internal access so other code in this assembly
        /// can call it. The result is the base result, unchanged.
        /// </summary>
        protected internal new bool IsButtonEnabled(EditButton button) {
            return base.IsButtonEnabled(button);
        }
        /// <summary>
        /// Same access widening for the base caption text, with the base result returned unchanged.
        /// </summary>
        protected internal new string GetActualCaption() {
            return base.GetActualCaption();
        }
        /// <summary>
        /// Returns an empty string when ShowRequiredMark() is false, otherwise
        /// CaptionSettings.RequiredMark. Example: with a required mark of '*', the result is '*'
        /// only while ShowRequiredMark() is true, and '' otherwise.
        /// </summary>
        protected internal string GetRequiredMark() {
            if (!ShowRequiredMark())
                return String.Empty;
            return CaptionSettings.RequiredMark;
        }
        /// <summary>
        /// Mirror of GetRequiredMark for the optional mark: empty when ShowOptionalMark() is false,
        /// else CaptionSettings.OptionalMark returned as stored.
        /// </summary>
        protected internal string GetOptionalMark() {
            if (!ShowOptionalMark())
                return String.Empty;
            return CaptionSettings.OptionalMark;
        }
        /// <summary>
        /// Design-time owner type for editing the Buttons collection, given by name so no design
        /// assembly reference is needed.
        /// </summary>
        protected override string GetControlDesignerType() {
            return "DevExpress.Web.Bootstrap.Design.BootstrapButtonEditButtonsOwner";
        }
        /// <summary>
        /// Registers the shared Bootstrap system CSS in place of the base style sheets; the base
        /// method is not called.
        /// </summary>
        public override void RegisterStyleSheets() {
            BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
        }
        /// <summary>
        /// Keeps the base editor scripts, then adds the shared Bootstrap scripts, then a script
        /// resource named SpinEdit.js owned by this type, in that order.
        /// </summary>
        public override void RegisterEditorIncludeScripts() {
            base.RegisterEditorIncludeScripts();

            BootstrapRenderUtils.RegisterBaseScripts(Page);
            RegisterIncludeScript(typeof(BootstrapTimeEdit), "DevExpress.Web.Bootstrap.Scripts.SpinEdit.js");
        }
        /// <summary>
        /// Extends the base client-object settings with a 'cssClasses' entry holding
        /// CssClasses.GetClientCssClasses(). That key must not already be present, because
        /// IDictionary.Add raises ArgumentException on a duplicate key.
        /// </summary>
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            properties.Add("cssClasses", CssClasses.GetClientCssClasses());
        }
        /// <summary>
        /// On first read this creates the render child through the virtual CreateTimeEditControl
        /// and caches it in timeEditControl. Every later read, including repeated
        /// CreateControlHierarchy calls, gets the same instance.
        /// </summary>
        protected BootstrapTimeEditControl TimeEditControl {
            get {
                if (timeEditControl == null)
                    timeEditControl = CreateTimeEditControl();
                return timeEditControl;
            }
        }
        /// <summary>
        /// Virtual factory so a subclass can supply a derived render control. In this class only
        /// the TimeEditControl getter calls it, normally once per instance; if it returned null,
        /// the getter would call it again on the next read.
        /// </summary>
        protected virtual BootstrapTimeEditControl CreateTimeEditControl() {
            return new BootstrapTimeEditControl(this);
        }
        /// <summary>
        /// The editor's whole markup comes from the single cached render child, and no base
        /// hierarchy is built.
        /// </summary>
        protected override void CreateControlHierarchy() {
            Controls.Add(TimeEditControl);
        }
        /// <summary>
        /// Empty, so the base preparation step does not run over the Bootstrap render child.
        /// </summary>
        protected override void PrepareControlHierarchy() { }
        /// <summary>
        /// Client-side class name used to create the browser object; it receives the properties
        /// built in GetCreateClientObjectProperties, including 'cssClasses'.
        /// </summary>
        protected override string GetClientObjectClassName() {
            return "dx.BootstrapClientTimeEdit";
        }

        /// <summary>
        /// Merges CssClasses into the base state-managed objects so its values are tracked, saved
        /// and restored with view state. The read here creates it if nothing did earlier.
        /// </summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
        }
        #region IBootstrapEditorCssClassesOwner
        /// <summary>
        /// Interface view returning the same CssClasses instance, typed as the shared editor CSS
        /// class base.
        /// </summary>
        BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
        #endregion
    }
}
