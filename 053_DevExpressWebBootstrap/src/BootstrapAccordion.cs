/*
 * Server-side accordion web control built on the ASPxNavBar base that swaps in accordion-specific
 * groups, items, data-field mappings and event argument types, and renders through one main child
 * control plus client scripts. Factory overrides give the base class BootstrapAccordion*
 * collections and objects, and the public typed properties cast the base values back to those
 * types. Each event stores its handlers in the inherited Events list under the base keys, and the
 * On* overrides build accordion-typed arguments before invoking them. During data binding, the
 * group and item hooks add an icon CSS class read from site map attributes or object properties.
 * Many inherited styling members are re-declared only to hide them from designers and
 * IntelliSense, while CssClasses holds the styling and joins view state.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Resources;
using System.Web.UI.WebControls;
using System.Drawing.Design;
using System.Drawing;
using System.Collections;

namespace DevExpress.Web.Bootstrap {
    [Designer("DevExpress.Web.Bootstrap.Design.BootstrapAccordionDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
    [LicenseProvider(typeof(BootstrapLicenseProvider))]
    [DXWebToolboxItem(true)]
    [ToolboxTabName("DX.18.1: Bootstrap Controls")]
    [DXClientDocumentationProviderWeb("BootstrapAccordion")]
    public class BootstrapAccordion : ASPxNavBar, ISimpleRenderControl {
        /// <summary>
        /// Manifest name of the embedded client script that RegisterIncludeScripts registers with
        /// the page's resource manager.
        /// </summary>
        protected internal const string BSAccordionScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.Accordion.js"; 
        /// <summary>
        /// Backing field for CssClasses. It stays null until the getter first runs, then holds the
        /// single instance for this control.
        /// </summary>
        BootstrapAccordionCssClasses cssClasses;

        public BootstrapAccordion() {
            // Validates the license for this exact type at construction; GetLicenseType reports
            // the same type to the base class.
            LicenseUtils.ValidateLicense(typeof(BootstrapAccordion));
        }

        /// <summary>
        /// Created lazily on first read, with this control as owner. GetStateManagedObjects reads
        /// it, so it is created there if nothing touched it earlier, and its settings take part in
        /// view state.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Category("Appearance")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [Description("Provides access to CSS classes applied to visual elements of the Accordion control.")]
        [AutoFormatEnable]
        public virtual BootstrapAccordionCssClasses CssClasses {
            get {
                if(cssClasses == null)
                    cssClasses = new BootstrapAccordionCssClasses(this);
                return cssClasses;
            }
        }
        /// <summary>
        /// Typed view of the base group list. The cast holds because CreateGroupsCollection returns
        /// a BootstrapAccordionGroupCollection for the base to store.
        /// </summary>
        [AutoFormatDisable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [Category("Misc")]
        [MergableProperty(false)]
        [Description("Gets the collection of groups in the BootstrapAccordion control.")]
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapAccordionGroupCollection Groups { get { return (BootstrapAccordionGroupCollection)base.Groups; } }
        /// <summary>
        /// Casts the base active group. The setter accepts only accordion groups, and the getter
        /// throws InvalidCastException if the base holds a group of another type.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapAccordionGroup ActiveGroup {
            get { return (BootstrapAccordionGroup)base.ActiveGroup; }
            set { base.ActiveGroup = value; } 
        }
        /// <summary>
        /// Kept in the control's property store under the key "EnableAnimation" with default true.
        /// This matches the DefaultValue attribute, so designers treat true as unchanged and do not
        /// persist it.
        /// </summary>
        [Description("Gets or sets a value that specifies whether a specific animation effect is used when expanding/collapsing groups.")]
        [DefaultValue(true)]
        [AutoFormatDisable]
        [Category("Behavior")]
        public override bool EnableAnimation {
            get { return base.GetBoolProperty("EnableAnimation", true); }
            set { base.SetBoolProperty("EnableAnimation", true, value); }
        }
        /// <summary>
        /// Typed view of the mappings produced by CreateGroupDataFields; DataBindGroupProperties
        /// reads headerIconCssClassFieldName from it.
        /// </summary>
        [Description("Provides access to properties allowing you to specify data fields (attributes of xml elements) from which group settings of a bound BootstrapAccordion should be obtained.")]
        [Category("Data")]
        [AutoFormatDisable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapAccordionGroupDataFields GroupDataFields { get { return (BootstrapAccordionGroupDataFields)base.GroupDataFields; } }
        /// <summary>
        /// Typed view of the mappings produced by GreateItemDataFields; DataBindItemProperties
        /// reads iconCssClassFieldName from it.
        /// </summary>
        [Description("Provides access to properties allowing you to specify data source fields (attributes of xml elements) from which item settings of a bound BootstrapAccordion should be obtained.")]
        [AutoFormatDisable]
        [Category("Data")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapAccordionItemDataFields ItemDataFields { get { return (BootstrapAccordionItemDataFields)base.ItemDataFields; } }
        /// <summary>
        /// Handlers are kept in the inherited Events list under the base EventItemClick key, and
        /// OnItemClick fetches them by that key and casts them to this delegate type. Every event
        /// below follows the same pattern with its own key.
        /// </summary>
        [Description("Fires after an item has been clicked.")]
        [Category("Action")]
        public new event BootstrapAccordionItemEventHandler ItemClick {
            add { base.Events.AddHandler(EventItemClick, value); }
            remove { base.Events.RemoveHandler(EventItemClick, value); }
        }
        /// <summary>
        /// Raised through OnExpandedChanged, which wraps the affected group in
        /// BootstrapAccordionGroupEventArgs.
        /// </summary>
        [Category("Behavior")]
        [Description("Fires on the server side after a group's expansion state has been changed.")]
        public new event BootstrapAccordionGroupEventHandler ExpandedChanged {
            add { base.Events.AddHandler(EventExpandedChanged, value); }
            remove { base.Events.RemoveHandler(EventExpandedChanged, value); }
        }
        /// <summary>
        /// OnExpandedChanging gives handlers fresh cancel arguments and hands that object back to
        /// its caller through a ref parameter.
        /// </summary>
        [Category("Behavior")]
        [Description("Fires on the server side before the expansion state of a group is changed.")]
        public new event BootstrapAccordionGroupCancelEventHandler ExpandedChanging {
            add { base.Events.AddHandler(EventExpandedChanging, value); }
            remove { base.Events.RemoveHandler(EventExpandedChanging, value); }
        }
        /// <summary>
        /// Shares the cancel-argument delegate type with ExpandedChanging but uses its own key,
        /// EventHeaderClick.
        /// </summary>
        [Category("Action")]
        [Description("Fires when a group header is clicked.")]
        public new event BootstrapAccordionGroupCancelEventHandler HeaderClick {
            add { base.Events.AddHandler(EventHeaderClick, value); }
            remove { base.Events.RemoveHandler(EventHeaderClick, value); }
        }
        /// <summary>
        /// Raised through OnGroupCommand, which copies the command name and argument into a new
        /// CommandEventArgs.
        /// </summary>
        [Description("Fires when a control contained within a templated area of a group raises the Command event.")]
        [Category("Action")]
        public new event BootstrapAccordionGroupCommandEventHandler GroupCommand {
            add { base.Events.AddHandler(EventGroupCommand, value); }
            remove { base.Events.RemoveHandler(EventGroupCommand, value); }
        }
        /// <summary>
        /// Item counterpart of GroupCommand, raised through OnItemCommand.
        /// </summary>
        [Category("Action")]
        [Description("Fires when a control contained within a templated item raises the Command event.")]
        public new event BootstrapAccordionItemCommandEventHandler ItemCommand {
            add { base.Events.AddHandler(EventItemCommand, value); }
            remove { base.Events.RemoveHandler(EventItemCommand, value); }
        }
        /// <summary>
        /// Raised through OnItemDataBound with the bound item wrapped in accordion-typed arguments.
        /// </summary>
        [Description("Occurs after an item has been bound to a data source.")]
        [Category("Data")]
        public new event BootstrapAccordionItemEventHandler ItemDataBound {
            add { base.Events.AddHandler(EventItemDataBound, value); }
            remove { base.Events.RemoveHandler(EventItemDataBound, value); }
        }
        /// <summary>
        /// Raised through OnGroupDataBound with the bound group wrapped in accordion-typed
        /// arguments.
        /// </summary>
        [Description("Occurs after a group has been bound to a data source.")]
        [Category("Data")]
        public new event BootstrapAccordionGroupEventHandler GroupDataBound {
            add { base.Events.AddHandler(EventGroupDataBound, value); }
            remove { base.Events.RemoveHandler(EventGroupDataBound, value); }
        }
        /// <summary>
        /// Casts the base selection. As with ActiveGroup, the setter takes only accordion items.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapAccordionItem SelectedItem {
            get { return (BootstrapAccordionItem)base.SelectedItem; }
            set { base.SelectedItem = value; }
        }
        #region Hidden properties
        /// <summary>
        /// From here to the end of the region, members override or hide inherited ones only to keep
        /// them out of the property grid, IntelliSense and designer serialization. Every accessor
        /// forwards to the base, so setting them in code still changes the base value, and the
        /// read-only ones return the base object as is.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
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
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override string CssPostfix {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color BackColor {
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override BackgroundImage BackgroundImage {
            get { return base.BackgroundImage; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public override BorderWrapper Border {
            get { return base.Border; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public override Border BorderBottom {
            get { return base.BorderBottom; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override Border BorderLeft {
            get { return base.BorderLeft; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public override Border BorderRight {
            get { return base.BorderRight; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public override Border BorderTop {
            get { return base.BorderTop; }
        }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override Color BorderColor {
            get { return base.BorderColor; }
            set { base.BorderColor = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override BorderStyle BorderStyle {
            get { return base.BorderStyle; }
            set { base.BorderStyle = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override Unit BorderWidth {
            get { return base.BorderWidth; }
            set { base.BorderWidth = value; }
        }
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FontInfo Font {
            get { return base.Font; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color ForeColor {
            get { return base.ForeColor; }
            set { base.ForeColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [Localizable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssClass {
            get { return base.CssClass; }
            set { base.CssClass = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override string Cursor {
            get { return base.Cursor; }
            set { base.Cursor = value; }
        }
        /// <summary>
        /// Declared with new rather than override, so code holding a base-typed reference still
        /// sees the base member and its attributes. Only references typed as this class see the
        /// hidden version.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new Paddings Paddings { get { return base.Paddings; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new Unit GroupSpacing {
            get { return base.GroupSpacing; }
            set { base.GroupSpacing = value; }
        }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new LoadingPanelStyle LoadingPanelStyle { get { return base.LoadingPanelStyle; } }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new NavBarItemStyle ItemStyle { get { return base.ItemStyle; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new NavBarGroupContentStyle GroupContentStyle { get { return base.GroupContentStyle; } }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new NavBarGroupHeaderStyle GroupHeaderStyle { get { return base.GroupHeaderStyle; } }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new NavBarGroupHeaderStyle GroupHeaderStyleCollapsed { get { return base.GroupHeaderStyleCollapsed; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new LinkStyle LinkStyle { get { return base.LinkStyle; } }        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public new string ImageFolder {
            get { return base.ImageFolder; }
            set { base.ImageFolder = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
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
        public new ImageProperties CollapseImage { get { return base.CollapseImage; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ImageProperties ExpandImage { get { return base.ExpandImage; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public new ImageProperties GroupHeaderImage { get { return base.GroupHeaderImage; } }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public new ImageProperties GroupHeaderImageCollapsed { get { return base.GroupHeaderImageCollapsed; } }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ItemImageProperties ItemImage { get { return base.ItemImage; } }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
        /// <summary>
        /// Hidden the same way; the value still reaches the base property unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool AccessibilityCompliant {
            get { return base.AccessibilityCompliant; }
            set { base.AccessibilityCompliant = value; }
        }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new bool EnableHotTrack {
            get { return base.EnableHotTrack; }
            set { base.EnableHotTrack = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public new ItemLinkMode ItemLinkMode {
            get { return base.ItemLinkMode; }
            set { base.ItemLinkMode = value; }
        }

        /// <summary>
        /// Hidden like the members above; get and set pass straight through to the base.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new DefaultBoolean RightToLeft {
            get { return base.RightToLeft; }
            set { base.RightToLeft = value; }
        }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        /// <summary>
        /// ParentImages and ParentStyles are hidden as well, still forwarding to the base.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ImagesBase ParentImages {
            get { return base.ParentImages; }
            set { base.ParentImages = value; }
        }
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new StylesBase ParentStyles {
            get { return base.ParentStyles; }
            set { base.ParentStyles = value; }
        }
        #endregion
        /// <summary>
        /// Typed view of the list created by CreateNavBarItems. It is virtual, so a subclass can
        /// override it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [AutoFormatDisable]
        public new virtual BootstrapAccordionItems Items { get { return (BootstrapAccordionItems)base.Items; } }

        /// <summary>
        /// Factory the base class calls for its item list. Returning the accordion type lets the
        /// Items cast succeed.
        /// </summary>
        protected override NavBarItems CreateNavBarItems() {
            return new BootstrapAccordionItems(this);
        }

        /// <summary>
        /// Reports the type checked for licensing, matching the type the constructor validates.
        /// </summary>
        protected override Type GetLicenseType() {
            return typeof(BootstrapAccordion);
        }
        
        /// <summary>
        /// Supplies the collection that Groups casts back to BootstrapAccordionGroupCollection.
        /// </summary>
        protected override NavBarGroupCollection CreateGroupsCollection() {
            return new BootstrapAccordionGroupCollection(this);
        }
        
        /// <summary>
        /// Names the design-time owner type as a string, so this assembly needs no compile-time
        /// reference to the design assembly.
        /// </summary>
        protected override string GetControlDesignerType() {
            return "DevExpress.Web.Bootstrap.Design.AccordionItemsOwner";
        }

        /// <summary>
        /// Does nothing when no handler is registered. Otherwise it casts the item to
        /// BootstrapAccordionItem, wraps it in new arguments and calls the handlers. Reassigning e
        /// changes only the local parameter, so the caller keeps its original arguments, and the
        /// base method is not called.
        /// </summary>
        protected override void OnItemClick(NavBarItemEventArgs e) {
            BootstrapAccordionItemEventHandler handler = (BootstrapAccordionItemEventHandler)this.Events[EventItemClick];
            if(handler != null) {
                e = new BootstrapAccordionItemEventArgs((BootstrapAccordionItem)e.Item);
                handler(this, (BootstrapAccordionItemEventArgs)e);
            }   
        }
        /// <summary>
        /// Same pattern for groups. The cast to BootstrapAccordionGroup throws InvalidCastException
        /// if the group is some other NavBarGroup.
        /// </summary>
        protected override void OnExpandedChanged(NavBarGroupEventArgs e) {
            BootstrapAccordionGroupEventHandler handler = (BootstrapAccordionGroupEventHandler)this.Events[EventExpandedChanged];
            if(handler != null) {
                e = new BootstrapAccordionGroupEventArgs((BootstrapAccordionGroup)e.Group);
                handler(this, (BootstrapAccordionGroupEventArgs)e);
            }   
        }
        /// <summary>
        /// Because e is passed by ref, the new cancel arguments replace the caller's reference, so
        /// whatever the handlers set on them is what the caller reads afterwards. The new object is
        /// built from the group alone, so values set on the incoming arguments are not carried
        /// over. With no handler, the caller's original arguments are left untouched.
        /// </summary>
        protected override void OnExpandedChanging(ref NavBarGroupCancelEventArgs e) {
            BootstrapAccordionGroupCancelEventHandler handler = (BootstrapAccordionGroupCancelEventHandler)this.Events[EventExpandedChanging];
            if(handler != null) {
                e = new BootstrapAccordionGroupCancelEventArgs((BootstrapAccordionGroup)e.Group);
                handler(this, (BootstrapAccordionGroupCancelEventArgs)e);
            }   
        }
        /// <summary>
        /// Same ref replacement as OnExpandedChanging, using the handlers stored under
        /// EventHeaderClick.
        /// </summary>
        protected override void OnHeaderClick(ref NavBarGroupCancelEventArgs e) {
            BootstrapAccordionGroupCancelEventHandler handler = (BootstrapAccordionGroupCancelEventHandler)this.Events[EventHeaderClick];
            if(handler != null) {
                e = new BootstrapAccordionGroupCancelEventArgs((BootstrapAccordionGroup)e.Group);
                handler(this, (BootstrapAccordionGroupCancelEventArgs)e);
            }   
        }
        /// <summary>
        /// Rebuilds the command data as a CommandEventArgs from the incoming name and argument,
        /// then passes the group, the original command source and those args to the accordion
        /// arguments. Example: a button with CommandName "Edit" and CommandArgument 5 reaches
        /// handlers as args.CommandName "Edit" and args.CommandArgument 5.
        /// </summary>
        protected override void OnGroupCommand(NavBarGroupCommandEventArgs e) {
            BootstrapAccordionGroupCommandEventHandler handler = (BootstrapAccordionGroupCommandEventHandler)this.Events[EventGroupCommand];
            if(handler != null) {
                CommandEventArgs args = new CommandEventArgs(e.CommandName, e.CommandArgument);
                e = new BootstrapAccordionGroupCommandEventArgs((BootstrapAccordionGroup)e.Group, e.CommandSource, args);
                handler(this, (BootstrapAccordionGroupCommandEventArgs)e);
            }   
        }
        /// <summary>
        /// Mirror of OnGroupCommand for templated items, keyed by EventItemCommand, with the item
        /// cast to BootstrapAccordionItem.
        /// </summary>
        protected override void OnItemCommand(NavBarItemCommandEventArgs e) {
            BootstrapAccordionItemCommandEventHandler handler = (BootstrapAccordionItemCommandEventHandler)this.Events[EventItemCommand];
            if(handler != null) {
                CommandEventArgs args = new CommandEventArgs(e.CommandName, e.CommandArgument);
                e = new BootstrapAccordionItemCommandEventArgs((BootstrapAccordionItem)e.Item, e.CommandSource, args);
                handler(this, (BootstrapAccordionItemCommandEventArgs)e);
            }   
        }
        /// <summary>
        /// Runs once per bound item. It wraps the item like OnItemClick but reads the handlers
        /// stored under EventItemDataBound.
        /// </summary>
        protected override void OnItemDataBound(NavBarItemEventArgs e) {
            BootstrapAccordionItemEventHandler handler = (BootstrapAccordionItemEventHandler)this.Events[EventItemDataBound];
            if(handler != null) {
                e = new BootstrapAccordionItemEventArgs((BootstrapAccordionItem)e.Item);
                handler(this, (BootstrapAccordionItemEventArgs)e);
            }   
        }
        /// <summary>
        /// Group counterpart of OnItemDataBound, using the handlers under EventGroupDataBound.
        /// </summary>
        protected override void OnGroupDataBound(NavBarGroupEventArgs e) {
            BootstrapAccordionGroupEventHandler handler = (BootstrapAccordionGroupEventHandler)this.Events[EventGroupDataBound];
            if(handler != null) {
                e = new BootstrapAccordionGroupEventArgs((BootstrapAccordionGroup)e.Group);
                handler(this, (BootstrapAccordionGroupEventArgs)e);
            }   
        }

        /// <summary>
        /// Replaces the base style sheet registration with the shared system CSS, passing
        /// DesignMode along with the page.
        /// </summary>
        public override void RegisterStyleSheets() {
            BootstrapRenderUtils.RegisterSystemCss(this.Page, DesignMode);
        }

        /// <summary>
        /// Ties inclusion of the state scripts to whether client scripts are enabled for this
        /// control.
        /// </summary>
        protected override bool IsStateIncludeScriptEnabled() {
            return IsScriptEnabled();
        }

        /// <summary>
        /// Runs the base registration first, then adds the state scripts, the shared base scripts
        /// and finally the accordion script resource, all to this.Page.
        /// </summary>
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            this.RegisterStateIncludeScripts();
            BootstrapRenderUtils.RegisterBaseScripts(this.Page);
            ResourceManager.RegisterScriptResource(this.Page, typeof(BootstrapMemo), BSAccordionScriptResourceName);
        }

        /// <summary>
        /// Adds loading-panel settings to the client object's creation properties only when the
        /// control has a loading panel and it is enabled. HasLoadingDiv tells the helper whether a
        /// loading div is present.
        /// </summary>
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            if(HasLoadingPanel() && SettingsLoadingPanel.Enabled) {
                BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
            }
        }

        /// <summary>
        /// Name of the client-side class whose instance represents this control in the browser.
        /// </summary>
        protected override string GetClientObjectClassName() {
            return "dx.BootstrapClientAccordion";
        }

        /// <summary>
        /// Builds the whole rendered tree as a single main child control that receives this
        /// control, instead of the base hierarchy.
        /// </summary>
        protected override void CreateControlHierarchy() {
            Controls.Add(new BootstrapAccordionMainControl(this));
        }

        /// <summary>
        /// Empty body, so the base preparation step does not run for this control.
        /// </summary>
        protected override void PrepareControlHierarchy() {
        }

        /// <summary>
        /// Supplies the mappings that GroupDataFields casts back.
        /// </summary>
        protected override NavBarGroupDataFields CreateGroupDataFields() {
            return new BootstrapAccordionGroupDataFields(this);
        }

        /// <summary>
        /// Runs the base binding first, then sets the header icon CSS class. For a SiteMapNode it
        /// reads the custom attribute named by headerIconCssClassFieldName; other objects are
        /// inspected through TypeDescriptor, and any value DataUtils finds arrives through the
        /// callback. Example: with a field name of IconClass and a node carrying IconClass="home",
        /// HeaderIconCssClass becomes "home".
        /// </summary>
        protected override void DataBindGroupProperties(NavBarGroup group, object groupObject) {
            base.DataBindGroupProperties(group, groupObject);
            BootstrapAccordionGroup bsGroup = group as BootstrapAccordionGroup;
            if(groupObject is System.Web.SiteMapNode) {
                System.Web.SiteMapNode siteMapNode = groupObject as System.Web.SiteMapNode;
                // A missing attribute yields null, which leaves HeaderIconCssClass as it was
                // rather than clearing it.
                if(siteMapNode[GroupDataFields.headerIconCssClassFieldName] != null) {
                    bsGroup.HeaderIconCssClass = siteMapNode[GroupDataFields.headerIconCssClassFieldName];
                    return;
                }
            } else {
                // TypeDescriptor covers plain objects as well as types with custom descriptors,
                // such as DataRowView, whose properties are its columns.
                PropertyDescriptorCollection props = TypeDescriptor.GetProperties(groupObject);
                if(props != null) {
                    DataUtils.GetPropertyValue<string>(
                        groupObject,
                        GroupDataFields.headerIconCssClassFieldName, props,
                        delegate(string value) { bsGroup.HeaderIconCssClass = value; });
                }
            }
        }

        /// <summary>
        /// Supplies the item mappings that ItemDataFields casts back.
        /// </summary>
        protected override NavBarItemDataFields GreateItemDataFields() {
            return new BootstrapAccordionItemDataFields(this);
        }

        /// <summary>
        /// Item counterpart of DataBindGroupProperties. After the base binding, it sets
        /// IconCssClass from the site map attribute or object property named by
        /// iconCssClassFieldName; a missing site map attribute leaves the value unchanged.
        /// </summary>
        protected override void DataBindItemProperties(NavBarItem item, object itemObject) {
            base.DataBindItemProperties(item, itemObject);
            BootstrapAccordionItem bsItem = item as BootstrapAccordionItem;
            if(itemObject is System.Web.SiteMapNode) {
                System.Web.SiteMapNode siteMapNode = itemObject as System.Web.SiteMapNode;
                if(siteMapNode[ItemDataFields.iconCssClassFieldName] != null) {
                    bsItem.IconCssClass = siteMapNode[ItemDataFields.iconCssClassFieldName];
                    return;
                }
            } else {
                PropertyDescriptorCollection props = TypeDescriptor.GetProperties(itemObject);
                if(props != null) {
                    DataUtils.GetPropertyValue<string>(
                        itemObject,
                        ItemDataFields.iconCssClassFieldName, props,
                        delegate(string value) { bsItem.IconCssClass = value; });
                }
            }
        }

        /// <summary>
        /// Item factory used when items are created. It yields the BootstrapAccordionItem type that
        /// DataBindItemProperties converts with as.
        /// </summary>
        protected override NavBarItem CreateNavBarItem() {
            return new BootstrapAccordionItem();
        }

        /// <summary>
        /// Group factory; it yields the BootstrapAccordionGroup type that DataBindGroupProperties
        /// converts with as.
        /// </summary>
        protected override NavBarGroup CreateNavBarGroup() {
            return new BootstrapAccordionGroup();
        }
        /// <summary>
        /// Appends CssClasses to the base state-managed objects so its settings are saved and
        /// restored with view state. Reading the property here creates it if needed.
        /// </summary>
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
        }
    }
}
