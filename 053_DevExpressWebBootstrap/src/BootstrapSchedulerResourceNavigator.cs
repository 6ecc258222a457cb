/*
 * A Bootstrap-styled resource navigator for the scheduler that either pages through resources with
 * a button group and a combo box or shows them as tokens, depending on the mode returned by
 * GetMode. Two lazily created CSS-class holders, one for pager and one for tokens, supply every
 * class string applied during the prepare phase. That includes the class of the root div, the
 * navigation buttons, their icons and the combo box. In Tokens mode the UI is delegated to a
 * BootstrapSchedulerResourceSelector built through CreateResourceSelector. Inherited appearance
 * members are re-declared only to hide them from designers, and both class holders join view-state
 * management.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    [
    DXWebToolboxItem(true),
    ToolboxTabName("DX.18.1: Bootstrap Controls"),
    LicenseProvider(typeof(BootstrapLicenseProvider)),
    DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapSchedulerDateNavigator")
    ]
    public class BootstrapSchedulerResourceNavigator : ASPxResourceNavigator, DevExpress.Web.Internal.ISimpleRenderControl {
        /// <summary>
        /// Stays null until CssClassesPager is first read.
        /// </summary>
        BootstrapSchedulerResourceNavigatorPagerCssClasses cssClassesPager;
        BootstrapSchedulerResourceNavigatorTokensCssClasses cssClassesTokens;
        public BootstrapSchedulerResourceNavigator() {
            // The license check runs on every construction, before any property or child control
            // is touched.
            DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapSchedulerResourceNavigator));
        }

        [
        AutoFormatEnable,
        Category("Appearance"),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public virtual BootstrapSchedulerResourceNavigatorPagerCssClasses CssClassesPager {
            get {
                if(cssClassesPager == null) {
                    cssClassesPager = new BootstrapSchedulerResourceNavigatorPagerCssClasses(this);
                }
                return cssClassesPager;
            }
        }
        [
        AutoFormatEnable,
        Category("Appearance"),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public virtual BootstrapSchedulerResourceNavigatorTokensCssClasses CssClassesTokens {
            get {
                if (cssClassesTokens == null)
                    cssClassesTokens = new BootstrapSchedulerResourceNavigatorTokensCssClasses(this);
                return cssClassesTokens;
            }
        }
        [
        AutoFormatEnable,
        Category("Misc"),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public virtual ResourceNavigatorPagerProperties PropertiesPager { get { return Properties.SettingsPager; } }
        [
        AutoFormatEnable,
        Category("Misc"),
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public virtual ResourceNavigatorTokensProperties PropertiesTokens { get { return Properties.SettingsTokens; } }
        [
        Category("Misc"),
        DefaultValue(ResourceNavigatorMode.Pager),
        AutoFormatDisable
        ]
        public virtual ResourceNavigatorMode Mode {
            get { return Properties.Mode; }
            set { Properties.Mode = value; }
        }
        /// <summary>
        /// Casts the base scheduler, so attaching this navigator to a scheduler that is not a
        /// BootstrapScheduler fails with InvalidCastException when this property is read.
        /// </summary>
        protected BootstrapScheduler SchedulerControl {
            get { return (BootstrapScheduler)base.SchedulerControl; }
        }
        /// <summary>
        /// This and the following re-declared members only pass through to the base. Their
        /// attributes hide them from the property grid, IntelliSense and designer serialization.
        /// </summary>
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override string Theme {
            get { return base.Theme; }
            set { base.Theme = value; }
        }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override string CssFilePath {
            get { return base.CssFilePath; }
            set { base.CssFilePath = value; }
        }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override string CssPostfix {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override System.Drawing.Color BackColor {
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override BorderWrapper Border { get { return base.Border; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override Border BorderBottom { get { return base.BorderBottom; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override Border BorderLeft { get { return base.BorderLeft; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override Border BorderRight { get { return base.BorderRight; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override Border BorderTop { get { return base.BorderTop; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override System.Drawing.Color BorderColor {
            get { return base.BorderColor; }
            set { base.BorderColor = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override BorderStyle BorderStyle {
            get { return base.BorderStyle; }
            set { base.BorderStyle = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override Unit BorderWidth {
            get { return base.BorderWidth; }
            set { base.BorderWidth = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override FontInfo Font { get { return base.Font; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override System.Drawing.Color ForeColor {
            get { return base.ForeColor; }
            set { base.ForeColor = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        Localizable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override string CssClass {
            get { return base.CssClass; }
            set { base.CssClass = value; }
        }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override string Cursor {
            get { return base.Cursor; }
            set { base.Cursor = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }

        /// <summary>
        /// Declared with new rather than override, so the hiding attributes apply only when the
        /// member is reached through this type.
        /// </summary>
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new ImagesBase ParentImages {
            get { return base.ParentImages; }
            set { base.ParentImages = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new StylesBase ParentStyles {
            get { return base.ParentStyles; }
            set { base.ParentStyles = value; }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new ImagesBase Images { get { return base.Images; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new StylesBase Styles { get { return base.Styles; } }
        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new ResourceNavigatorProperties Properties { get { return base.Properties; } }
        /// <summary>
        /// Reports this type, so license checks made through the base use the Bootstrap control's
        /// license.
        /// </summary>
        protected override System.Type GetLicenseType() { 
            return typeof(BootstrapSchedulerResourceNavigator);
        }
        /// <summary>
        /// Left empty: no outer wrapper is built. ContentContainer returns this, so children go
        /// straight into the control's own div.
        /// </summary>
        protected override void CreateOuterControlHierarchy() {
        }
        /// <summary>
        /// Overwrites any CssClass value on every prepare, choosing the tokens or pager root class
        /// by mode. Any mode other than Tokens falls through to the pager class.
        /// </summary>
        protected override void PrepareOuterControlHierarchy() {
            if(GetMode() == ResourceNavigatorMode.Tokens) {
                CssClass = CssClassesTokens.GetControlCssClassForRender();
                return;
            }
            CssClass = CssClassesPager.GetControlCssClassForRender();
        }
        protected override Control ContentContainer {
            get { return this; }
        }
        /// <summary>
        /// Together with HasRootTag returning true, the control renders its own div as the root
        /// element.
        /// </summary>
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override bool HasRootTag() {
            return true;
        }
        /// <summary>
        /// A div that holds every navigation button. It is created in CreateControlsContainer,
        /// marked as a button group in PrepareControlsContainer, and reset to null in
        /// ClearControlFields.
        /// </summary>
        WebControl BtnGroup { get; set; }
        protected override DevExpress.Web.ASPxScheduler.Internal.SchedulerResourceSelectorBase CreateResourceSelector() {
            // The selector receives this navigator, since it later reads CssClassesTokens from it.
            return new BootstrapSchedulerResourceSelector(this);
        }
        protected override bool AllowSelectorShowResourceColor() { 
            // Resource colors are shown only when the base allows them and the Bootstrap
            // scheduler's UseResourceColorSchemas option is also on.
            return base.AllowSelectorShowResourceColor() && SchedulerControl.OptionsAppearance.UseResourceColorSchemas;
        }
        protected override void CreateControlsContainer() {
            BtnGroup = DevExpress.Web.Internal.RenderUtils.CreateDiv();
            Controls.Add(BtnGroup);
        }
        protected override void ClearControlFields() {
            base.ClearControlFields();
            BtnGroup = null;
        }
        /// <summary>
        /// Ignores the id and returns the same BtnGroup for every button. It therefore depends on
        /// CreateControlsContainer having run first, otherwise it returns null.
        /// </summary>
        protected override WebControl CreateButtonContainer(string id) {
            return BtnGroup;
        }
        protected override WebControl CreateComboBoxContainer() { 
            // The combo box is placed directly in the navigator's root div, beside the button
            // group rather than inside it.
            return this; 
        }
        protected override void CreateResourcePager() {
            base.CreateResourcePager();
        }
        protected override ASPxButton CreateNavigatorButton(string id) {
            // Ignores the id. PrepareButton casts the result back to BootstrapSchedulerButton, so
            // the two methods must agree on this type.
            return new BootstrapSchedulerButton();
        }
        protected override ASPxComboBox CreateComboBox() {
            return new BootstrapComboBox();
        }
        protected override ListEditItem CreateResourceItem(DevExpress.XtraScheduler.Resource res) {
            // Each resource becomes one list item, with its Caption as the text and its Id as the
            // value.
            return new BootstrapListEditItem(res.Caption, res.Id);
        }
        /// <summary>
        /// Returning false keeps the base from adding an extra empty element to the combo
        /// container.
        /// </summary>
        protected override bool CanAddEmptyElementToComboBoxContainer() {
            return false;
        }
        /// <summary>
        /// Runs the base preparation first, then gives every button the same pager button class
        /// plus an icon class chosen by its id.
        /// </summary>
        protected override void PrepareButton(string id, ASPxButton btn) {
            base.PrepareButton(id, btn);
            var button = (BootstrapSchedulerButton)btn;
            button.CssClasses.Control = CssClassesPager.GetButtonCssClassForRender();
            button.CssClasses.Icon = GetButtonIconCssClass(id);
        }
        /// <summary>
        /// Left empty, so no style preparation runs for buttons beyond the CSS classes set in
        /// PrepareButton.
        /// </summary>
        protected override void PrepareButtonStyles(string id, ASPxButton btn) {
        }
        /// <summary>
        /// Maps a button id to its pager icon class; for example, "NP" returns the next-page icon
        /// class. Any id not listed throws NotImplementedException, so each new navigator button id
        /// needs a case here.
        /// </summary>
        string GetButtonIconCssClass(string buttonId) {
            switch(buttonId) {
                case "F": return CssClassesPager.GetIconFirstCssClassForRender();
                case "PP": return CssClassesPager.GetIconPrevPageCssClassForRender();
                case "P": return CssClassesPager.GetIconPrevCssClassForRender();
                case "N": return CssClassesPager.GetIconNextCssClassForRender();
                case "NP": return CssClassesPager.GetIconNextPageCssClassForRender();
                case "L": return CssClassesPager.GetIconLastCssClassForRender();
                case "D": return CssClassesPager.GetIconDecreaseCssClassForRender();
                case "I": return CssClassesPager.GetIconIncreaseCssClassForRender();
                default: throw new System.NotImplementedException();
            }
        }
        protected override void PrepareCombo() {
            base.PrepareCombo();
            // Uses as instead of a cast: if Combo is not a BootstrapComboBox, the class
            // assignments are skipped rather than failing.
            var combo = Combo as BootstrapComboBox;
            if(combo != null) {
                combo.CssClasses.ComboBox = CssClassesPager.ComboBox;
                combo.CssClasses.ListBox = CssClassesPager.ComboBoxList;
                combo.CssClasses.ListBoxItem = CssClassesPager.ComboBoxItem;
            }
        }
        /// <summary>
        /// Left empty for the same reason as PrepareButtonStyles: the combo box gets its look only
        /// from the classes set in PrepareCombo.
        /// </summary>
        protected override void PrepareComboBoxStyles() {
        }
        protected override void PrepareControlsContainer() {
            BootstrapRenderUtils.SetRenderElement(BtnGroup, BootstrapRenderElement.ButtonGroup);
        }
        public override void RegisterStyleSheets() {
            // Registers only the shared Bootstrap system CSS and does not call the base.
            BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
        }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            // The base scripts are registered first, then the Bootstrap navigator's own embedded
            // script.
            this.RegisterIncludeScript(typeof(BootstrapSchedulerResourceNavigator), "DevExpress.Web.Bootstrap.Scripts.Scheduler.RelatedControls.ResourceNavigator.js");
        }
        protected override string GetClientObjectClassName() {
            // The client object class follows the mode: Tokens mode uses the selector's client
            // class, and every other mode uses the navigator's.
            if(GetMode() == ResourceNavigatorMode.Tokens)
                return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerResourceSelector>();
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerResourceNavigator>();
        }
        protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
            // Appends both CSS-class holders to the base list, so their settings are saved and
            // restored with view state.
            return DevExpress.Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClassesPager, CssClassesTokens });
        }
    }
}
