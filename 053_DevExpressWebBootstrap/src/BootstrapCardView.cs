/*
 * Wraps the base card view control as a Bootstrap-rendered control. Factory overrides swap in
 * Bootstrap subclasses for columns, settings, toolbars, layout items, event args, the pager, the
 * batch-edit helper and the render helper, and typed public properties cast those base-held
 * objects back to their Bootstrap types. Six Bootstrap-only objects (four CSS class sets,
 * Bootstrap settings and layout settings) are created lazily and joined to the base view-state
 * list. Rendering builds one main control after batch-edit values and dummy editors are prepared.
 * The client side gets embedded scripts, a properties dictionary and a postponed init call, while
 * each Raise method reads handlers stored under shared event keys and casts the args built by its
 * matching Create method.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Drawing;
    using System.Text;
    using System.Web.UI;
    using System.Web.UI.WebControls;

    using DevExpress.Utils;
    using DevExpress.Utils.Design;
    using DevExpress.Web;
    using DevExpress.Web.Data;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Bootstrap;
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>
    /// Besides the toolbox, designer and license attributes, the class implements
    /// ISimpleRenderControl and IBootstrapGridCssClassesOwner. The interface is satisfied by
    /// explicit members at the end, which return the same lazily created CSS class objects that the
    /// public properties expose.
    /// </summary>
    [
    DXWebToolboxItem(true),
    ToolboxTabName("DX.18.1: Bootstrap Controls"),
    DXClientDocumentationProviderWeb("BootstrapCardView"),
    Designer("DevExpress.Web.Bootstrap.Design.BootstrapCardViewDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
    LicenseProvider(typeof(DevExpress.Web.Bootstrap.Internal.BootstrapLicenseProvider))
    ]
    public class BootstrapCardView : ASPxCardView, DevExpress.Web.Internal.ISimpleRenderControl, IBootstrapGridCssClassesOwner {
        /// <summary>
        /// Embedded resource names of the client scripts registered in RegisterIncludeScripts. This
        /// main card view script and the filter helper below are registered whenever the method
        /// runs, with no feature condition.
        /// </summary>
        protected internal const string BSCardViewScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CardView.CardView.js";
        /// <summary>
        /// Registered alongside the main script, with no condition attached.
        /// </summary>
        protected internal const string BSCardViewFilterHelperScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CardView.FilterHelper.js";
        /// <summary>
        /// Registered only when the render helper reports batch editing as allowed; the same flag
        /// also gates the state-include script and the recover-buttons info in the postponed
        /// startup script.
        /// </summary>
        protected internal const string BSCardViewBatchEditingScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CardView.BatchEditing.js";
        /// <summary>
        /// Registered only when the render helper allows a focused cell; the navigation helper
        /// below uses the same condition.
        /// </summary>
        protected internal const string BSCardViewCellFocusScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CardView.CellFocus.js";
        /// <summary>
        /// Shares the AllowFocusedCell condition with the cell focus script, so the two are either
        /// both registered or both left out.
        /// </summary>
        protected internal const string BSCardViewNavigationHelperScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CardView.NavigationHelper.js";

        #region events
        /// <summary>
        /// Key into the Events list for CardLayoutItemsCreated. It is the only event key declared
        /// in this class; the other Bootstrap events below store their handlers under keys that are
        /// not declared here.
        /// </summary>
        private static readonly object EventCardLayoutItemsCreated = new object();
        #endregion

        /// <summary>
        /// Backing fields for the Bootstrap-only objects. Each stays null until its property is
        /// first read. GetStateManagedObjects reads all six properties, so all of them exist once
        /// view state is processed.
        /// </summary>
        BootstrapCardViewCssClasses cssClasses;
        BootstrapGridPagerCssClasses cssClassesPager;
        BootstrapGridEditorCssClasses cssClassesEditor;
        BootstrapGridFormLayoutCssClasses cssClassesFormLayout;
        BootstrapGridBootstrapSpecificSettings settingsBootstrap;
        BootstrapCardViewLayoutSettings settingsLayout;

        /// <summary>
        /// Runs license validation each time an instance is constructed; the base constructor,
        /// which may already call the factory overrides below, has run before this line.
        /// </summary>
        public BootstrapCardView() {
            LicenseUtils.ValidateLicense(typeof(BootstrapCardView));
        }

        /// <summary>
        /// Created on first read with this control as its owner and reused afterwards, so the
        /// getter never returns null. Its client form is sent as the cssClasses entry in
        /// GetCreateClientObjectProperties.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to CSS classes applied to visual elements of the Card View control.")
        ]
        public virtual BootstrapCardViewCssClasses CssClasses {
            get {
                if(cssClasses == null)
                    cssClasses = new BootstrapCardViewCssClasses(this);
                return cssClasses;
            }
        }
        /// <summary>
        /// Pager CSS classes, lazily created in the same way as CssClasses. The explicit
        /// IBootstrapGridCssClassesOwner.CssClassesPager member returns this same instance.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to CSS classes applied to the pager's visual elements.")
        ]
        public virtual BootstrapGridPagerCssClasses CssClassesPager {
            get {
                if(cssClassesPager == null)
                    cssClassesPager = new BootstrapGridPagerCssClasses(this);
                return cssClassesPager;
            }
        }
        /// <summary>
        /// Cell editor CSS classes, created on first read; the explicit interface member
        /// CssClassesEditor hands out the same object.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to CSS classes applied to visual elements of cell editors.")
        ]
        public virtual BootstrapGridEditorCssClasses CssClassesEditor {
            get {
                if(cssClassesEditor == null)
                    cssClassesEditor = new BootstrapGridEditorCssClasses(this);
                return cssClassesEditor;
            }
        }
        /// <summary>
        /// Form layout CSS classes, created on first read. The explicit interface member exposes
        /// this object as the BootstrapFormLayoutCssClasses type.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to CSS classes applied to the form layout's visual elements.")
        ]
        public virtual BootstrapGridFormLayoutCssClasses CssClassesFormLayout {
            get {
                if(cssClassesFormLayout == null)
                    cssClassesFormLayout = new BootstrapGridFormLayoutCssClasses(this);
                return cssClassesFormLayout;
            }
        }
        /// <summary>
        /// Bootstrap-specific rendering settings, created on first read with this control as owner
        /// and saved with view state through GetStateManagedObjects.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to the Card View's rendering settings affecting features specific to the Bootstrap framework.")]
        public BootstrapGridBootstrapSpecificSettings SettingsBootstrap {
            get {
                if (settingsBootstrap == null)
                    settingsBootstrap = new BootstrapGridBootstrapSpecificSettings(this);
                return settingsBootstrap;
            }
        }

        /// <summary>
        /// Layout settings for the cards, owned by this control and created lazily like the CSS
        /// class sets. They are part of the merged view-state list.
        /// </summary>
        [
        Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to a CardView control's layout settings.")
        ]
        public BootstrapCardViewLayoutSettings SettingsLayout {
            get {
                if (settingsLayout == null)
                    settingsLayout = new BootstrapCardViewLayoutSettings(this);
                return settingsLayout;
            }
        }

        #region spoofing
        /// <summary>
        /// Casts the base render helper to the Bootstrap type. The cast holds because
        /// CreateRenderHelper returns a BootstrapCardViewRenderHelper. Its AllowBatchEditing and
        /// AllowFocusedCell flags decide script registration and the postponed startup script, and
        /// it builds the main control and the header filter containers.
        /// </summary>
        protected internal DevExpress.Web.Bootstrap.Internal.BootstrapCardViewRenderHelper RenderHelper { get { return (DevExpress.Web.Bootstrap.Internal.BootstrapCardViewRenderHelper)base.RenderHelper; } }
        /// <summary>
        /// Set only in CreateControlHierarchy, so it is null until the hierarchy is created.
        /// GetContainerRenderResult renders its children.
        /// </summary>
        protected ASPxInternalWebControl MainControl { get; private set; }

        /// <summary>
        /// Typed view of the base client-side events object. The cast relies on
        /// CreateClientSideEvents returning BootstrapCardViewClientSideEvents.
        /// </summary>
        [
        Category("Client-Side"), Description("Gets an object that lists the client-side events specific to the BootstrapCardView."), System.ComponentModel.MergableProperty(false), Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable
        ]
        public new BootstrapCardViewClientSideEvents ClientSideEvents {
            get { return (BootstrapCardViewClientSideEvents)base.ClientSideEvents; }
        }

        /// <summary>
        /// Re-declared with new so callers see the Bootstrap column collection.
        /// CreateColumnCollection supplies that type, which makes the cast valid.
        /// </summary>
        [
        Category("Data"), Description("Provides access to a CardView's columns collection."),
        TypeConverter(typeof(UniversalCollectionTypeConverter)), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DefaultValue(null), System.ComponentModel.MergableProperty(false), AutoFormatDisable
        ]
        public new BootstrapCardViewColumnCollection Columns {
            get { return (BootstrapCardViewColumnCollection)base.Columns; }
        }

        /// <summary>
        /// Reads the base ToolbarsInternal and casts it. The cast holds because CreateToolbars
        /// builds a BootstrapCardViewToolbarCollection.
        /// </summary>
        [
        Category("Misc"), Description("Gets the collection of toolbars in the BootstrapCardView control."),
        TypeConverter(typeof(UniversalCollectionTypeConverter)), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DefaultValue(null), System.ComponentModel.MergableProperty(false), AutoFormatDisable,
        Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
        ]
        public new BootstrapCardViewToolbarCollection Toolbars { get { return (BootstrapCardViewToolbarCollection)base.ToolbarsInternal; } }

        /// <summary>
        /// Hidden from the property grid, IntelliSense and serialization. The object comes from
        /// CreateEditFormLayoutProperties, which does not make the IsStandalone and DataOwner
        /// assignments that CreateCardLayoutProperties makes.
        /// </summary>
        [
        Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new BootstrapCardViewFormLayoutProperties EditFormLayoutProperties {
            get { return (BootstrapCardViewFormLayoutProperties)base.EditFormLayoutProperties; }
        }

        /// <summary>
        /// Card layout built by CreateCardLayoutProperties, with IsStandalone set to false and
        /// DataOwner set to this control.
        /// </summary>
        [
        Description("Provides access to the settings allowing you to customize a card layout."), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable
        ]
        public new BootstrapCardViewFormLayoutProperties CardLayoutProperties {
            get { return (BootstrapCardViewFormLayoutProperties)base.CardLayoutProperties; }
        }

        /// <summary>
        /// Each settings property in this group casts a base-created object back to its Bootstrap
        /// type. Every cast is matched by a Create override further down. If one side changes
        /// without the other, the getter throws an invalid cast.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Card View's display options."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable
        ]
        public new BootstrapCardViewSettings Settings { get { return (BootstrapCardViewSettings)base.Settings; } }

        /// <summary>
        /// Cast holds because CreateBehaviorSettings returns BootstrapCardViewBehaviorSettings.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Card View's behavior settings."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable
        ]
        public new BootstrapCardViewBehaviorSettings SettingsBehavior { get { return (BootstrapCardViewBehaviorSettings)base.SettingsBehavior; } }

        /// <summary>
        /// Cast holds because CreateSettingsPager returns BootstrapCardViewPagerSettings.
        /// SetPageSizeInternal writes ItemsPerPage on this same object.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Pager's settings."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable
        ]
        public new BootstrapCardViewPagerSettings SettingsPager { get { return (BootstrapCardViewPagerSettings)base.SettingsPager; } }

        /// <summary>
        /// Backed by CreateSettingsEditing. GetPostponedStartupScript reads
        /// BatchEditSettings.HighlightDeletedItems from it.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Card View's editing settings."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable
        ]
        public new BootstrapCardViewEditingSettings SettingsEditing { get { return (BootstrapCardViewEditingSettings)base.SettingsEditing; } }

        /// <summary>
        /// Backed by CreateCommandButtonSettings.
        /// </summary>
        [
        Category("Settings"), Description("Gets the settings of the Card View's command buttons."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable
        ]
        public new BootstrapCardViewCommandButtonsSettings SettingsCommandButton { get { return (BootstrapCardViewCommandButtonsSettings)base.SettingsCommandButton; } }

        /// <summary>
        /// Backed by CreatePopupSettings.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the settings of different Card View's popup elements."), PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable
        ]
        public new BootstrapCardViewPopupControlSettings SettingsPopup { get { return (BootstrapCardViewPopupControlSettings)base.SettingsPopup; } }

        /// <summary>
        /// Backed by CreateSettingsText.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Card View's text settings."), PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public new BootstrapCardViewTextSettings SettingsText { get { return (BootstrapCardViewTextSettings)base.SettingsText; } }

        /// <summary>
        /// Backed by CreateDataSecuritySettings.
        /// </summary>
        [
        Category("Settings"), Description("Provides access to the Card View's security settings that allow disabling data modification operations such as editing, inserting and deleting."), PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public new BootstrapCardViewDataSecuritySettings SettingsDataSecurity { get { return (BootstrapCardViewDataSecuritySettings)base.SettingsDataSecurity; } }


        /// <summary>
        /// Each event in this group is re-declared with a Bootstrap handler type but stores its
        /// handlers in the inherited Events list under the key used by the matching Raise override
        /// below. Adding and raising therefore meet at the same key, and the Raise override can
        /// cast the stored delegate to the Bootstrap handler type.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Enables custom display text to be provided for any cell.")]
        public new event BootstrapCardViewColumnDisplayTextEventHandler CustomColumnDisplayText { add { Events.AddHandler(EventCustomColumnDisplayText, value); } remove { Events.RemoveHandler(EventCustomColumnDisplayText, value); } }

        /// <summary>
        /// Raised by RaiseCustomUnboundColumnData with args built in CreateColumnDataEventArgs.
        /// </summary>
        [CategoryAttribute("Data"), DescriptionAttribute("Enables you to supply data to unbound columns.")]
        public new event BootstrapCardViewColumnDataEventHandler CustomUnboundColumnData { add { Events.AddHandler(EventCustomUnboundColumnData, value); } remove { Events.RemoveHandler(EventCustomUnboundColumnData, value); } }

        /// <summary>
        /// Raised by RaiseBeforeHeaderFilterFillItems before the header filter items are filled.
        /// </summary>
        [CategoryAttribute("Data"), DescriptionAttribute("Enables you to provide custom filter items instead of default ones displayed within a Header Filter.")]
        public new event BootstrapCardViewBeforeHeaderFilterFillItemsEventHandler BeforeHeaderFilterFillItems { add { Events.AddHandler(EventBeforeHeaderFilterFillItems, value); } remove { Events.RemoveHandler(EventBeforeHeaderFilterFillItems, value); } }

        /// <summary>
        /// Raised by RaiseHeaderFilterFillItems; the args carry the column and the
        /// GridHeaderFilterValues passed to CreateHeaderFilterFillItemsEventArgs.
        /// </summary>
        [CategoryAttribute("Data"), DescriptionAttribute("Enables you to add custom filter items which filter data by the current column to ones displayed within a Header Filter.")]
        public new event BootstrapCardViewHeaderFilterEventHandler HeaderFilterFillItems { add { Events.AddHandler(EventHeaderFilterFillItems, value); } remove { Events.RemoveHandler(EventHeaderFilterFillItems, value); } }

        /// <summary>
        /// Raised by RaiseCommandButtonInitialize for each command button.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Enables you to initialize individual command buttons.")]
        public new event BootstrapCardViewCommandButtonEventHandler CommandButtonInitialize { add { Events.AddHandler(EventCommandButtonInitialize, value); } remove { Events.RemoveHandler(EventCommandButtonInitialize, value); } }

        /// <summary>
        /// Raised by RaiseCustomButtonInitialize for custom command buttons.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Enables you to initialize custom command buttons.")]
        public new event BootstrapCardViewCustomButtonEventHandler CustomButtonInitialize { add { Events.AddHandler(EventCustomButtonInitialize, value); } remove { Events.RemoveHandler(EventCustomButtonInitialize, value); } }

        /// <summary>
        /// Stored under the cell editor key and raised by RaiseEditorInitialize with
        /// BootstrapCardViewEditorEventArgs.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Enables the cell editors displayed within the edit cells to be initialized.")]
        public new event BootstrapCardViewEditorEventHandler CellEditorInitialize { add { Events.AddHandler(EventCellEditorInitialize, value); } remove { Events.RemoveHandler(EventCellEditorInitialize, value); } }

        /// <summary>
        /// Stored under the sorting-and-grouping key. The args built for it carry the sort order
        /// and sort index, but not the group index.
        /// </summary>
        [CategoryAttribute("Data"), DescriptionAttribute("Occurs before a column is sorted.")]
        public new event BootstrapCardViewBeforeColumnSortingEventHandler BeforeColumnSorting { add { Events.AddHandler(EventBeforeColumnSortingGrouping, value); } remove { Events.RemoveHandler(EventBeforeColumnSortingGrouping, value); } }

        /// <summary>
        /// Raised by RaiseCustomColumnSort with the two compared values and the sort order.
        /// </summary>
        [CategoryAttribute("Data"), DescriptionAttribute("Enables you to sort data using custom rules.")]
        public new event BootstrapCardViewCustomColumnSortEventHandler CustomColumnSort { add { Events.AddHandler(EventCustomColumnSort, value); } remove { Events.RemoveHandler(EventCustomColumnSort, value); } }

        /// <summary>
        /// A handler may change the args' Text, and RaiseSummaryDisplayTextCore returns that Text
        /// to the caller.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Enables to provide custom display text for any summary value.")]
        public new event BootstrapCardViewSummaryDisplayTextEventHandler SummaryDisplayText { add { Events.AddHandler(EventSummaryDisplayText, value); } remove { Events.RemoveHandler(EventSummaryDisplayText, value); } }

        /// <summary>
        /// Raised by RaiseToolbarItemClick with args that wrap the clicked Bootstrap toolbar item.
        /// </summary>
        [CategoryAttribute("Rendering"), DescriptionAttribute("Fires after a toolbar item has been clicked.")]
        public new event BootstrapCardViewToolbarItemClickEventHandler ToolbarItemClick { add { Events.AddHandler(EventToolbarItemClick, value); } remove { Events.RemoveHandler(EventToolbarItemClick, value); } }

        /// <summary>
        /// The only event whose key is declared in this class. It is raised through
        /// RaiseCardLayoutItemsCreated.
        /// </summary>
        [CategoryAttribute("Action"), DescriptionAttribute("Occurs when the card layout has been created.")]
        public event BootstrapCardViewCardLayoutItemsCreatedEventHandler CardLayoutItemsCreated { add { Events.AddHandler(EventCardLayoutItemsCreated, value); } remove { Events.RemoveHandler(EventCardLayoutItemsCreated, value); } }
        
        /// <summary>
        /// Members in this region shadow or override inherited appearance, theme, image, style,
        /// gesture and filter-control members. The attributes hide them from the designer,
        /// IntelliSense and markup serialization. Each one forwards to base, so values set from
        /// code are still stored and read by the base control.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool EnablePagingCallbackAnimation { get { return base.EnablePagingCallbackAnimation; } set { base.EnablePagingCallbackAnimation = value; } }

        /// <summary>
        /// Theme, CSS file path and CSS postfix are hidden in the same way. The appearance path
        /// this control uses is its CssClasses objects and the stylesheets added in
        /// RegisterStyleSheets.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }

        /// <summary>
        /// Inline colour, border, font and cursor values are still kept by the base. Only their
        /// design-time visibility changes here.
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
        public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override FontInfo Font { get { return base.Font; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
        public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
        /// <summary>
        /// Paddings, image and style collections are hidden but still returned from base, so code
        /// that reads them keeps working.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new Paddings Paddings { get { return base.Paddings; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new CardViewImages Images { get { return base.Images; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new EditorImages ImagesEditors { get { return base.ImagesEditors; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new FilterControlImages ImagesFilterControl { get { return base.ImagesFilterControl; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new CardViewStyles Styles { get { return base.Styles; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new PagerStyles StylesPager { get { return base.StylesPager; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new MenuStyles StylesToolbar { get { return base.StylesToolbar; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new EditorStyles StylesEditors { get { return base.StylesEditors; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new CardViewPopupControlStyles StylesPopup { get { return base.StylesPopup; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new FilterControlStyles StylesFilterControl { get { return base.StylesFilterControl; } }

        /// <summary>
        /// Accessibility, right-to-left and keyboard flags forward to base unchanged and are only
        /// hidden.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
        /// <summary>
        /// Paging gestures are hidden. Swipe gestures are also reported off further down through
        /// IsSwipeGesturesEnabled and IsSwipeGesturesDisabled.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override AutoBoolean EnablePagingGestures {
            get { return base.EnablePagingGestures; }
            set { base.EnablePagingGestures = value; }
        }
        /// <summary>
        /// Read-only pass-through of the base filter control visibility; only its visibility to
        /// tools changes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool IsFilterControlVisible { get { return base.IsFilterControlVisible; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new bool KeyboardSupport { get { return base.KeyboardSupport; } set { base.KeyboardSupport = value; } }
        /// <summary>
        /// Adaptivity and filter control settings are the base ASPx types, returned as-is and
        /// hidden.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ASPxCardViewAdaptivitySettings SettingsAdaptivity { get { return base.SettingsAdaptivity; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ASPxCardViewFilterControlSettings SettingsFilterControl { get { return base.SettingsFilterControl; } }
        /// <summary>
        /// Scroll target index, parent images and parent styles forward to base both ways.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new int ScrollToVisibleIndexOnClient { get { return base.ScrollToVisibleIndexOnClient; } set { base.ScrollToVisibleIndexOnClient = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }

        /// <summary>
        /// Hidden events use the base event accessors directly. The Bootstrap events above go
        /// through Events with shared keys instead.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event ASPxDataBatchUpdateEventHandler BatchUpdate { add { base.BatchUpdate += value; } remove { base.BatchUpdate -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlColumnsCreatedEventHandler FilterControlColumnsCreated { add { base.FilterControlColumnsCreated += value; } remove { base.FilterControlColumnsCreated -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlCriteriaValueEditorCreateEventHandler FilterControlCriteriaValueEditorCreate { add { base.FilterControlCriteriaValueEditorCreate += value; } remove { base.FilterControlCriteriaValueEditorCreate -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlCriteriaValueEditorInitializeEventHandler FilterControlCriteriaValueEditorInitialize { add { base.FilterControlCriteriaValueEditorInitialize += value; } remove { base.FilterControlCriteriaValueEditorInitialize -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlCustomValueDisplayTextEventHandler FilterControlCustomValueDisplayText { add { base.FilterControlCustomValueDisplayText += value; } remove { base.FilterControlCustomValueDisplayText -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlOperationVisibilityEventHandler FilterControlOperationVisibility { add { base.FilterControlOperationVisibility += value; } remove { base.FilterControlOperationVisibility -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event FilterControlParseValueEventHandler FilterControlParseValue { add { base.FilterControlParseValue += value; } remove { base.FilterControlParseValue -= value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new event CustomFilterExpressionDisplayTextEventHandler CustomFilterExpressionDisplayText { add { base.CustomFilterExpressionDisplayText += value; } remove { base.CustomFilterExpressionDisplayText -= value; } }
        /// <summary>
        /// Marked obsolete and hidden. Handlers are added to the base event, but
        /// RaiseCardLayoutCreated is overridden as empty in this class. Card layout notification
        /// for this control is raised through CardLayoutItemsCreated.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [Obsolete("This event is now obsolete. Use the " + nameof(BootstrapCardView.CardLayoutItemsCreated) + " event instead.")]
        public new event ASPxCardViewCardLayoutCreatedEventHandler CardLayoutCreated { add { base.CardLayoutCreated += value; } remove { base.CardLayoutCreated -= value; } }
        #endregion

        /// <summary>
        /// Reports the grid view type as the license type to the base license check.
        /// </summary>
        protected override Type GetLicenseType() {
            return typeof(BootstrapGridView);
        }
        /// <summary>
        /// Edit columns created for a given data type come from the Bootstrap edit column factory.
        /// </summary>
        protected override DevExpress.Web.Internal.IWebGridDataColumn CreateEditColumn(Type dataType) {
            return BootstrapCardViewEditColumn.CreateColumn(dataType);
        }
        /// <summary>
        /// The factory overrides in this block are called by base code. They make the typed casts
        /// in the public properties valid, so each one must keep returning its Bootstrap subclass.
        /// </summary>
        protected override ClientSideEventsBase CreateClientSideEvents() { return new BootstrapCardViewClientSideEvents(); }
        protected override DevExpress.Web.Internal.GridColumnCollection CreateColumnCollection() { return new BootstrapCardViewColumnCollection(this); }

        protected override ASPxGridSettings CreateGridSettings() { return new BootstrapCardViewSettings(this); }
        protected override ASPxGridBehaviorSettings CreateBehaviorSettings() { return new BootstrapCardViewBehaviorSettings(this); }
        protected override ASPxGridEditingSettings CreateSettingsEditing() { return new BootstrapCardViewEditingSettings(this); }
        protected override ASPxGridCommandButtonSettings CreateCommandButtonSettings() { return new BootstrapCardViewCommandButtonsSettings(this); }
        protected override GridFormLayoutProperties CreateEditFormLayoutProperties() { return new BootstrapCardViewFormLayoutProperties(this); }
        /// <summary>
        /// Unlike the edit-form layout, the card layout is marked non-standalone and bound to this
        /// control as its data owner through an object initializer.
        /// </summary>
        protected override CardViewFormLayoutProperties CreateCardLayoutProperties() { return new BootstrapCardViewFormLayoutProperties(this) { IsStandalone = false, DataOwner = this }; }
        protected override ASPxGridPagerSettings CreateSettingsPager() { return new BootstrapCardViewPagerSettings(this); }
        protected override ASPxGridPopupControlSettings CreatePopupSettings() { return new BootstrapCardViewPopupControlSettings(this); }
        protected override ASPxGridTextSettings CreateSettingsText() { return new BootstrapCardViewTextSettings(this); }
        protected override ASPxGridDataSecuritySettings CreateDataSecuritySettings() { return new BootstrapCardViewDataSecuritySettings(this); }
        /// <summary>
        /// Toolbar collection that the Toolbars property casts back.
        /// </summary>
        protected override GridToolbarCollection CreateToolbars() { return new BootstrapCardViewToolbarCollection(this); }

        /// <summary>
        /// Toolbar and export helpers are the card view Bootstrap variants, built with this control
        /// as owner.
        /// </summary>
        protected override DevExpress.Web.Internal.GridToolbarHelper CreateToolbarHelper() { return new BootstrapCardViewToolbarHelper(this); }
        protected override GridExportHelper CreateExportHelper() { return new BootstrapCardViewExportHelper(this); }
        /// <summary>
        /// The designer type is given as a type name string and is not loaded here.
        /// </summary>
        protected override string GetControlDesignerType() { return "DevExpress.Web.Bootstrap.Design.BootstrapCardViewCommonFormDesigner"; }

        /// <summary>
        /// Default layout properties are built with no owner argument, unlike the two layout
        /// factories above.
        /// </summary>
        protected override CardViewFormLayoutProperties CreateDefaultLayoutProperties() {
            return new BootstrapCardViewFormLayoutProperties();
        }
        /// <summary>
        /// With column info, the item refers to the column by the unique name that info computes
        /// for it and does not hold the column object. Without info, the item is built straight
        /// from the column.
        /// </summary>
        protected override CardViewColumnLayoutItem CreateDefaultLayoutItem(CardViewColumn column, DevExpress.Web.Internal.GridUniqueColumnInfo info) {
            if(info != null) {
                return new BootstrapCardViewColumnLayoutItem() { ColumnName = info.GetUniqueColumnName(column) };
            } else {
                return new BootstrapCardViewColumnLayoutItem(column);
            }
        }
        /// <summary>
        /// Default command items take the inherited default horizontal alignment; the edit-mode
        /// command item below uses the same value.
        /// </summary>
        protected override CardViewCommandLayoutItem CreateDefaultCommandLayoutItem() {
            return new BootstrapCardViewCommandLayoutItem() { HorizontalAlign = CommandLayoutItemDefaultHorizontalAlign };
        }
        protected override EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem() {
            return new BootstrapEditModeCommandLayoutItem() { HorizontalAlign = CommandLayoutItemDefaultHorizontalAlign };
        }

        /// <summary>
        /// Reads the handler from Events at call time and invokes it only when a delegate is
        /// stored, so raising with no subscribers does nothing.
        /// </summary>
        protected internal void RaiseCardLayoutItemsCreated(BootstrapCardViewCardLayoutItemsCreatedEventArgs e) {
            var handler = (BootstrapCardViewCardLayoutItemsCreatedEventHandler)Events[EventCardLayoutItemsCreated];
            if(handler != null)
                handler(this, e);
        }
        /// <summary>
        /// Empty override, so the base card-layout-created notification invokes no handlers for
        /// this control.
        /// </summary>
        protected internal override void RaiseCardLayoutCreated(ASPxCardViewCardLayoutCreatedEventArgs e) { }

        /// <summary>
        /// Uses a direct cast on the args, so it expects the
        /// BootstrapCardViewColumnDisplayTextEventArgs that CreateColumnDisplayTextEventArgs
        /// builds. The Raise methods below use as instead, which passes null to the handler if the
        /// args are of another type.
        /// </summary>
        protected internal override void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) {
            var handler = (BootstrapCardViewColumnDisplayTextEventHandler)Events[EventCustomColumnDisplayText];
            if(handler != null)
                handler(this, (BootstrapCardViewColumnDisplayTextEventArgs)e);
        }
        /// <summary>
        /// Handler lookup uses as, so when nothing is stored the handler is null and the event is
        /// skipped.
        /// </summary>
        protected override void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) {
            var handler = Events[EventCustomUnboundColumnData] as BootstrapCardViewColumnDataEventHandler;
            if(handler != null)
                handler(this, e as BootstrapCardViewColumnDataEventArgs);
        }
        /// <summary>
        /// Same pattern as the other Raise methods: cast the stored delegate, and call it only when
        /// it is present.
        /// </summary>
        protected internal override void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) {
            var handler = (BootstrapCardViewBeforeHeaderFilterFillItemsEventHandler)Events[EventBeforeHeaderFilterFillItems];
            if(handler != null)
                handler(this, e as BootstrapCardViewBeforeHeaderFilterFillItemsEventArgs);
        }
        /// <summary>
        /// The args reach the handler as built by CreateHeaderFilterFillItemsEventArgs.
        /// </summary>
        protected internal override void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) {
            var handler = (BootstrapCardViewHeaderFilterEventHandler)Events[EventHeaderFilterFillItems];
            if(handler != null)
                handler(this, e as BootstrapCardViewHeaderFilterEventArgs);
        }
        /// <summary>
        /// Paired with CreateCommandButtonEventArgs in the base, which is not overridden here; the
        /// handler receives null if those args are not BootstrapCardViewCommandButtonEventArgs.
        /// </summary>
        protected internal override void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) {
            var handler = (BootstrapCardViewCommandButtonEventHandler)Events[EventCommandButtonInitialize];
            if(handler != null)
                handler(this, e as BootstrapCardViewCommandButtonEventArgs);
        }
        /// <summary>
        /// Same as the command button raise, for custom buttons.
        /// </summary>
        protected internal override void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) {
            var handler = (BootstrapCardViewCustomButtonEventHandler)Events[EventCustomButtonInitialize];
            if(handler != null)
                handler(this, e as BootstrapCardViewCustomCommandButtonEventArgs);
        }
        /// <summary>
        /// The args come from CreateCellEditorInitializeEventArgs below.
        /// </summary>
        protected internal override void RaiseEditorInitialize(ASPxGridEditorEventArgs e) {
            var handler = (BootstrapCardViewEditorEventHandler)Events[EventCellEditorInitialize];
            if(handler != null)
                handler(this, e as BootstrapCardViewEditorEventArgs);
        }
        /// <summary>
        /// Reads the sorting-and-grouping key that the BeforeColumnSorting accessor writes to.
        /// </summary>
        protected internal override void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) {
            var handler = (BootstrapCardViewBeforeColumnSortingEventHandler)Events[EventBeforeColumnSortingGrouping];
            if(handler != null)
                handler(this, e as BootstrapCardViewBeforeColumnSortingEventArgs);
        }
        /// <summary>
        /// Args come from CreateCustomColumnSortEventArgs and carry the two compared values.
        /// </summary>
        protected internal override void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) {
            var handler = (BootstrapCardViewCustomColumnSortEventHandler)Events[EventCustomColumnSort];
            if(handler != null)
                handler(this, e as BootstrapCardViewCustomColumnSortEventArgs);
        }
        /// <summary>
        /// Returns e.Text after the handler runs, so a handler that assigns Text replaces the
        /// summary's display text.
        /// </summary>
        protected internal override string RaiseSummaryDisplayTextCore(ASPxGridSummaryDisplayTextEventArgs e) {
            var handler = (BootstrapCardViewSummaryDisplayTextEventHandler)Events[EventSummaryDisplayText];
            if(handler != null)
                handler(this, e as BootstrapCardViewSummaryDisplayTextEventArgs);
            return e.Text;
        }
        /// <summary>
        /// Args come from CreateToolbarItemClickEventArgs with the clicked item cast to the
        /// Bootstrap base item type.
        /// </summary>
        protected override void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) {
            var handler = (BootstrapCardViewToolbarItemClickEventHandler)Events[EventToolbarItemClick];
            if(handler != null)
                handler(this, e as BootstrapCardViewToolbarItemClickEventArgs);
        }

        /// <summary>
        /// Builds the Bootstrap args that RaiseCustomColumnDisplayText casts back. The column is
        /// cast directly to BootstrapCardViewColumn, and value and provider are passed in the
        /// reverse of the parameter order.
        /// </summary>
        protected internal override ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) {
            return new BootstrapCardViewColumnDisplayTextEventArgs((BootstrapCardViewColumn)column, visibleIndex, value, provider);
        }
        /// <summary>
        /// The column is cast with as, so a non-Bootstrap column reaches the args as null. The row
        /// index, value and get-action flag pass through unchanged.
        /// </summary>
        protected override ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) {
            return new BootstrapCardViewColumnDataEventArgs(column as BootstrapCardViewColumn, listSourceRowIndex, value, isGetAction);
        }
        /// <summary>
        /// Only the column is passed to the args; it is cast with as.
        /// </summary>
        protected internal override ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column) {
            return new BootstrapCardViewBeforeHeaderFilterFillItemsEventArgs(column as BootstrapCardViewColumn);
        }
        /// <summary>
        /// Passes the column and the header filter values through.
        /// </summary>
        protected internal override ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(DevExpress.Web.Internal.IWebGridDataColumnBase column, GridHeaderFilterValues values) {
            return new BootstrapCardViewHeaderFilterEventArgs(column as BootstrapCardViewColumn, values);
        }
        /// <summary>
        /// Column, visible index, editor, key value and value all pass through, with the column
        /// cast with as.
        /// </summary>
        protected internal override ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) {
            return new BootstrapCardViewEditorEventArgs(column as BootstrapCardViewColumn, visibleIndex, editor, keyValue, value);
        }
        /// <summary>
        /// groupIndex is accepted but not passed on, because the card view sort args take only the
        /// column, the sort order and the sort index.
        /// </summary>
        protected internal override ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) {
            return new BootstrapCardViewBeforeColumnSortingEventArgs(column as BootstrapCardViewColumn, sortOrder, sortIndex);
        }
        /// <summary>
        /// Both compared values and the sort order pass through to the args.
        /// </summary>
        protected internal override GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) {
            return new BootstrapCardViewCustomColumnSortEventArgs(column as BootstrapCardViewColumn, value1, value2, sortOrder);
        }
        /// <summary>
        /// visibleIndex is not passed on. The item is cast directly to ASPxCardViewSummaryItem, and
        /// the control itself goes into the args.
        /// </summary>
        protected internal override ASPxGridSummaryDisplayTextEventArgs CreateSummaryDisplayTextEventArgs(ASPxSummaryItemBase item, object value, string text, int visibleIndex) {
            return new BootstrapCardViewSummaryDisplayTextEventArgs(this, (ASPxCardViewSummaryItem)item, value, text);
        }
        /// <summary>
        /// The item is cast directly to BootstrapCardViewToolbarItemBase before being wrapped.
        /// </summary>
        protected override ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) {
            return new BootstrapCardViewToolbarItemClickEventArgs((BootstrapCardViewToolbarItemBase)item);
        }

        /// <summary>
        /// Replaces the base stylesheet registration and does not call base. It registers the
        /// Bootstrap system CSS for the page and design mode, then the icon sprite CSS for the
        /// current FormatConditions.
        /// </summary>
        public override void RegisterStyleSheets() {
            BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
            GridConditionFormatingIconsHelper.RegisterSpriteCssFile(Page, FormatConditions);
        }
        /// <summary>
        /// Ties the state-include script to batch editing. If scripts are enabled but batch editing
        /// is off, it returns false.
        /// </summary>
        protected override bool IsStateIncludeScriptEnabled() {
            return IsScriptEnabled() && RenderHelper.AllowBatchEditing;
        }
        /// <summary>
        /// Registers the base scripts first, then the shared Bootstrap scripts, then the card view
        /// scripts. The last three calls pass a flag, so those resources are registered only when
        /// their feature is allowed.
        /// </summary>
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            BootstrapRenderUtils.RegisterBaseScripts(Page);
            RegisterIncludeScript(typeof(BootstrapCardView), BSCardViewScriptResourceName);
            RegisterIncludeScript(typeof(BootstrapCardView), BSCardViewFilterHelperScriptResourceName);
            RegisterIncludeScript(typeof(BootstrapCardView), BSCardViewBatchEditingScriptResourceName, RenderHelper.AllowBatchEditing);
            RegisterIncludeScript(typeof(BootstrapCardView), BSCardViewCellFocusScriptResourceName, RenderHelper.AllowFocusedCell);
            RegisterIncludeScript(typeof(BootstrapCardView), BSCardViewNavigationHelperScriptResourceName, RenderHelper.AllowFocusedCell);
        }
        /// <summary>
        /// Returns false, so base client initialization is reported as absent for this control.
        /// </summary>
        protected override bool HasClientInitialization() {
            return false;
        }

        /// <summary>
        /// Starts from the base properties. Loading-panel properties are added only when
        /// SettingsLoadingPanel.Mode is not the enum's default value. The client CSS classes are
        /// then always added under the cssClasses key.
        /// </summary>
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            if(SettingsLoadingPanel.Mode != default(GridViewLoadingPanelMode))
                BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, true);
            properties.Add("cssClasses", CssClasses.GetClientCssClasses());
        }
        /// <summary>
        /// Left empty, so this stage writes nothing to stb for the client object.
        /// </summary>
        protected override void GetCreateClientObjectPropertiesScript(StringBuilder stb, string localVarName, string clientName) {
        }
        /// <summary>
        /// Client class name. The postponed startup script calls postponeInit on the same name.
        /// </summary>
        protected override string GetClientObjectClassName() {
            return "dx.BootstrapClientCardView";
        }

        /// <summary>
        /// Builds a postponeInit call with the client ID and a JSON object. recoverButtonsInfo is
        /// added only when batch editing is allowed and deleted items are highlighted. For ClientID
        /// grid1 with either condition off, the call carries 'grid1' and the JSON of an empty
        /// table, followed by a newline.
        /// </summary>
        protected internal override string GetPostponedStartupScript() {
            var properties = new Hashtable();
            if(RenderHelper.AllowBatchEditing && SettingsEditing.BatchEditSettings.HighlightDeletedItems)
                properties["recoverButtonsInfo"] = BatchEditHelper.GetRecoverButtonsInfo();
            return string.Format("dx.BootstrapClientCardView.postponeInit('{0}', {1});\n", ClientID, HtmlConvertor.ToJSON(properties));
        }

        /// <summary>
        /// Swipe gestures are reported both as not enabled and as disabled, whatever
        /// EnablePagingGestures holds.
        /// </summary>
        protected internal override bool IsSwipeGesturesEnabled() { return false; }
        protected internal override bool IsSwipeGesturesDisabled() { return true; }

        /// <summary>
        /// Uses the shared Bootstrap grid batch-edit helper, which the postponed script asks for
        /// recover-button info.
        /// </summary>
        protected override DevExpress.Web.Internal.GridBatchEditHelper CreateBatchEditHelper() {
            return new BootstrapGridBatchEditHelper(this);
        }
        /// <summary>
        /// Callback handler for the header filter popup. It expects exactly three arguments: an
        /// echoed value, a column key, and a flag. It returns null when the count is wrong or the
        /// key names no data column. Otherwise it returns the first two arguments plus a two-item
        /// HTML array. For args a, Name, F with a Name data column, the result is a, Name, then the
        /// header HTML or null and the body HTML.
        /// </summary>
        protected override object FBFilterPopup(string[] args) {
            if(args.Length != 3)
                return null;
            var column = ColumnHelper.FindColumnByKey(args[1]) as IWebGridDataColumn;
            if(column == null)
                return null;
            var result = new object[3];
            result[0] = args[0];
            result[1] = args[1];
            // Data is bound without creating the rest of the control tree before the filter
            // containers are built and rendered.
            DataBindNoControls();
            // Exact, case-sensitive comparison: anything but T, including a lowercase t, gives
            // false.
            var filterByMyControls = args[2] == "T";
            var innerHtml = new string[2];
            var headerFilterHeaderContainer = RenderHelper.CreateHeaderFilterHeaderContainer(column, filterByMyControls);
            // The header part is optional. When the render helper returns null, innerHtml[0] stays
            // null and only the body is rendered.
            if(headerFilterHeaderContainer != null) {
                // The container is added to Controls and has its children ensured before it is
                // rendered to a string; the body container below follows the same steps.
                Controls.Add(headerFilterHeaderContainer);
                headerFilterHeaderContainer.EnsureChildControls();
                innerHtml[0] = RenderUtils.GetRenderResult(headerFilterHeaderContainer);
            }
            var win = RenderHelper.CreateHeaderFilterContainer(column, filterByMyControls);
            Controls.Add(win);
            win.EnsureChildControls();
            innerHtml[1] = RenderUtils.GetRenderResult(win);
            result[2] = innerHtml;
            return result;
        }
        /// <summary>
        /// Runs in this order: batch-edit new-row values are initialised, dummy editors are created
        /// in DummyNamingContainer, and the main control is built from the render helper and added.
        /// GridHierarchyCreated is set last.
        /// </summary>
        protected override void CreateControlHierarchy() {
            base.InitBatchEditNewRowValues();
            RenderHelper.CreateGridDummyEditors(DummyNamingContainer);
            MainControl = new BSCardViewMainControl(RenderHelper);
            Controls.Add(MainControl);
            GridHierarchyCreated = true;
        }
        /// <summary>
        /// Left empty, so the base preparation pass does nothing for this control.
        /// </summary>
        protected override void PrepareControlHierarchy() { }
        /// <summary>
        /// Returns a Bootstrap card view pager that carries the requested ID.
        /// </summary>
        protected internal override ASPxPagerBase CreatePagerControl(string id) {
            ASPxPagerBase result = new BSCardViewPager(this);
            result.ID = id;
            return result;
        }
        /// <summary>
        /// Joins the main control's child HTML, the callback client-object script and the postponed
        /// script HTML, in that order. It needs MainControl from CreateControlHierarchy.
        /// </summary>
        protected override string GetContainerRenderResult() {
            return RenderUtils.GetControlChildrenRenderResult(MainControl) + GetCallbackClientObjectScript() + GetPostponedScriptHtml();
        }
        /// <summary>
        /// The returned helper is what the RenderHelper property casts back.
        /// </summary>
        protected override GridRenderHelper CreateRenderHelper() {
            return new BootstrapCardViewRenderHelper(this);
        }
        /// <summary>
        /// Returns false, so styles are not rendered into the startup script.
        /// </summary>
        protected override bool NeedRenderStylesInStartupScript() {
            return false;
        }

        /// <summary>
        /// A new page size goes to SettingsPager.ItemsPerPage; for example, 12 sets ItemsPerPage to
        /// 12.
        /// </summary>
        protected override void SetPageSizeInternal(int newPageSize) {
            SettingsPager.ItemsPerPage = newPageSize;
        }

        /// <summary>
        /// Appends the six Bootstrap objects after the base list. Reading the properties here
        /// creates any that are still null. Their positions in the merged array follow this order,
        /// so reordering the list changes which slot each object takes.
        /// </summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses, CssClassesPager, CssClassesEditor, CssClassesFormLayout, SettingsBootstrap, SettingsLayout });
        }

        #region IBootstrapGridCssClassesOwner
        /// <summary>
        /// The explicit interface members return the same lazily created instances as the public
        /// properties, so shared Bootstrap grid code and page code configure one object.
        /// </summary>
        BootstrapGridCssClasses IBootstrapGridCssClassesOwner.CssClasses {
            get { return CssClasses; }
        }
        /// <summary>
        /// Returns the public CssClassesEditor instance.
        /// </summary>
        BootstrapGridEditorCssClasses IBootstrapGridCssClassesOwner.CssClassesEditor {
            get { return CssClassesEditor; }
        }
        /// <summary>
        /// Returns the public CssClassesPager instance.
        /// </summary>
        BootstrapGridPagerCssClasses IBootstrapGridCssClassesOwner.CssClassesPager {
            get { return CssClassesPager; }
        }
        /// <summary>
        /// Returns CssClassesFormLayout through the interface as the BootstrapFormLayoutCssClasses
        /// type.
        /// </summary>
        BootstrapFormLayoutCssClasses IBootstrapGridCssClassesOwner.CssClassesFormLayout {
            get { return CssClassesFormLayout; }
        }
        #endregion IBootstrapGridCssClassesOwner
    }
}
