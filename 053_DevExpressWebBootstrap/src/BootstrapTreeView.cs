/*
 * Server-side ASP.NET tree view built on ASPxTreeView that renders with Bootstrap. Most inherited
 * appearance members are overridden or shadowed only to hide them from designers, IntelliSense and
 * markup serialization, and their values still go to the base. Nodes, SelectedNode and the events
 * are re-typed to Bootstrap nodes and arguments. Handlers are kept in the inherited Events list
 * under the base keys, and each On* override reads its handler back under the Bootstrap delegate
 * type and rebuilds Bootstrap arguments. Rendering is replaced by one main child control plus
 * Bootstrap CSS and scripts, and CssClasses is created lazily and added to view-state tracking.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Web.UI;
    using System.Web.UI.Design;
    using System.Web.UI.HtmlControls;
    using System.Web.UI.WebControls;
    using System.ComponentModel;
    using DevExpress.Utils;
    using DevExpress.Utils.Design;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Bootstrap.Internal;
    using DevExpress.Web.Bootstrap.Rendering;

    /// <summary>
    /// The designer is named by an assembly-qualified string, so it is resolved by type name at
    /// design time and this assembly needs no compile-time reference to the design assembly.
    /// </summary>
    [
    ToolboxTabName("DX.18.1: Bootstrap Controls"),
    DXClientDocumentationProviderWeb("BootstrapTreeView"),
    DXWebToolboxItem(true),
    Designer("DevExpress.Web.Bootstrap.Design.BootstrapTreeViewDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
    LicenseProvider(typeof(BootstrapLicenseProvider))
    ]
    public class BootstrapTreeView : ASPxTreeView, ISimpleRenderControl {
        /// <summary>
        /// Registered in RegisterIncludeScripts after the inherited and shared Bootstrap scripts,
        /// with typeof(BootstrapMenu) passed as the type that owns the resource.
        /// </summary>
        protected internal const string BSTreeViewScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.TreeView.js";


        /// <summary>
        /// Backing field for CssClasses. It stays null until the property is first read.
        /// </summary>
        private BootstrapTreeViewCssClasses cssClasses;

        public BootstrapTreeView()
            : base() {
            // The license check runs on every instantiation, after the base constructor has
            // finished.
            LicenseUtils.ValidateLicense(typeof(BootstrapTreeView));
        }

        #region public properties
        [
        Category("Appearance"), AutoFormatEnable,
        Description("Provides access to CSS classes applied to visual elements of the Tree View control."),
        PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public virtual BootstrapTreeViewCssClasses CssClasses {
            get {
                // The control passes itself as the owner. GetStateManagedObjects reads the
                // property, so view-state handling always creates it.
                if(this.cssClasses == null) this.cssClasses = new BootstrapTreeViewCssClasses(this);
                return cssClasses;
            }
        }

        [
        Category("Misc"), AutoFormatDisable, MergableProperty(false),
        Description("Provides access to the root node child collection."),
        PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        public new BootstrapTreeViewNodeCollection Nodes {
            // Shadows the base Nodes with the Bootstrap collection type, so it applies only
            // through a BootstrapTreeView reference. The root node's own collection is used when
            // the root is a Bootstrap real or virtual node. Otherwise base.Nodes is cast, which
            // throws InvalidCastException if that collection is not a
            // BootstrapTreeViewNodeCollection.
            get {
                if(RootNode is BootstrapTreeViewNode) {
                    return ((BootstrapTreeViewNode)RootNode).Nodes;
                } else if(RootNode is BootstrapTreeViewVirtualNode) {
                    return ((BootstrapTreeViewVirtualNode)RootNode).Nodes;
                } else 
                    return (BootstrapTreeViewNodeCollection)base.Nodes;
            }
        }

        [
        Category("Data"), AutoFormatDisable, Localizable(false),
        Description("Gets or sets the name of a data field (or an xml element's attribute) which provides CSS class names for images displayed within nodes."),
        TypeConverter(typeof(DataSourceViewSchemaConverter)), DefaultValue("")
        ]
        public string IconCssClassField {
            // Empty string is both the stored default and the value returned when nothing was set.
            get { return GetStringProperty("IconCssClassField", string.Empty); }
            set {
                SetStringProperty("IconCssClassField", string.Empty, value);
                // Called on every assignment, including one that repeats the current value.
                OnDataFieldChanged();
            }
        }
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public new BootstrapTreeViewNode SelectedNode {
            // A null selection passes through the cast as null. A selected node of a non-Bootstrap
            // type throws InvalidCastException here.
            get { return (BootstrapTreeViewNode)base.SelectedNode; }
            // The property type limits assignment to Bootstrap nodes.
            set { base.SelectedNode = value; }
        }
        [
        Category("Action"),
        Description("Fires after a node has been clicked.")
        ]
        public event BootstrapTreeViewNodeEventHandler NodeClick {
            // Handlers are stored under the inherited EventNodeClick key. OnNodeClick reads that
            // key back as a BootstrapTreeViewNodeEventHandler, so a delegate of another type
            // stored under the same key would fail that cast.
            add { Events.AddHandler(EventNodeClick, value); }
            remove { Events.RemoveHandler(EventNodeClick, value); }
        }
        [
        Category("Action"),
        Description("Fires when a control contained within a node template raises the Command event.")
        ]
        public new event BootstrapTreeViewNodeCommandEventHandler NodeCommand {
            // Stored under the inherited EventNodeCommand key and raised by OnNodeCommand below
            // with Bootstrap command arguments.
            add { Events.AddHandler(EventNodeCommand, value); }
            remove { Events.RemoveHandler(EventNodeCommand, value); }
        }
        [
        Category("Behavior"),
        Description("Fires before the expansion state of a node is changed by end-user interaction.")
        ]
        public event BootstrapTreeViewNodeCancelEventHandler ExpandedChanging {
            // Read back by OnExpandedChanging, the only override that returns a handler's result
            // (Cancel) to its caller.
            add { Events.AddHandler(EventExpandedChanging, value); }
            remove { Events.RemoveHandler(EventExpandedChanging, value); }
        }
        [
        Category("Behavior"),
        Description("Fires on the server side after a node's expansion state has been changed by end-user interaction.")
        ]
        public event BootstrapTreeViewNodeEventHandler ExpandedChanged {
            add { Events.AddHandler(EventExpandedChanged, value); }
            remove { Events.RemoveHandler(EventExpandedChanged, value); }
        }
        [
        Category("Data"),
        Description("Occurs after a node has been bound to a data source.")
        ]
        public event BootstrapTreeViewNodeEventHandler NodeDataBound {
            // Raised through OnNodeDataBound with a Bootstrap wrapper around the bound node.
            add { Events.AddHandler(EventNodeDataBound, value); }
            remove { Events.RemoveHandler(EventNodeDataBound, value); }
        }
        [
        Category("VirtualMode"),
        Description("Used to activate virtual mode. Occurs when expanding a node for the first time in this mode.")
        ]
        public event BootstrapTreeViewVirtualModeCreateChildrenEventHandler VirtualModeCreateChildren {
            // Raised through OnVirtualModeCreateChildren. Because that override takes its
            // arguments by ref, whatever the handler puts on the Bootstrap args reaches the
            // caller.
            add { Events.AddHandler(EventVirtualModeCreateChildren, value); }
            remove { Events.RemoveHandler(EventVirtualModeCreateChildren, value); }
        }
        #endregion

        #region hide properties
        /// <summary>
        /// Each member in this region forwards straight to the base and only adds attributes that
        /// hide it from the property grid and IntelliSense and keep it out of markup. Values set in
        /// code are still stored and used by the base.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Theme {
            get { return base.Theme; }
            set { base.Theme = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssFilePath {
            get { return base.CssFilePath; }
            set { base.CssFilePath = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssPostfix {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Color BackColor {
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BackgroundImage BackgroundImage {
            get { return base.BackgroundImage; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BorderWrapper Border {
            get { return base.Border; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderBottom {
            get { return base.BorderBottom; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderLeft {
            get { return base.BorderLeft; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderRight {
            get { return base.BorderRight; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderTop {
            get { return base.BorderTop; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Color BorderColor {
            get { return base.BorderColor; }
            set { base.BorderColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BorderStyle BorderStyle {
            get { return base.BorderStyle; }
            set { base.BorderStyle = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Unit BorderWidth {
            get { return base.BorderWidth; }
            set { base.BorderWidth = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FontInfo Font {
            get { return base.Font; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Color ForeColor {
            get { return base.ForeColor; }
            set { base.ForeColor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Localizable(false)]
        public override string CssClass {
            get { return base.CssClass; }
            set { base.CssClass = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Cursor {
            get { return base.Cursor; }
            set { base.Cursor = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override DevExpress.Web.DisabledStyle DisabledStyle {
            get { return base.DisabledStyle; }
        }
        /// <summary>
        /// Members declared with new hide the base member only when accessed through a
        /// BootstrapTreeView reference. Code holding an ASPxTreeView reference still reaches the
        /// base member directly.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new LoadingPanelStyle LoadingPanelStyle {
            get { return base.LoadingPanelStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new LinkStyle LinkStyle {
            get { return base.LinkStyle; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new TreeViewStyles Styles {
            get { return base.Styles; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ImageProperties LoadingPanelImage {
            get { return base.LoadingPanelImage; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new TreeViewImages Images {
            get { return base.Images; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool AccessibilityCompliant {
            get { return base.AccessibilityCompliant; }
            set { base.AccessibilityCompliant = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool AllowCheckNodes {
            get { return base.AllowCheckNodes; }
            set { base.AllowCheckNodes = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool CheckNodesRecursive {
            get { return base.CheckNodesRecursive; }
            set { base.CheckNodesRecursive = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool EnableHotTrack {
            get { return base.EnableHotTrack; }
            set { base.EnableHotTrack = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ItemLinkMode NodeLinkMode {
            get { return base.NodeLinkMode; }
            set { base.NodeLinkMode = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new TreeViewNodeImagePosition NodeImagePosition {
            get { return base.NodeImagePosition; }
            set { base.NodeImagePosition = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new DevExpress.Utils.DefaultBoolean RightToLeft {
            get { return base.RightToLeft; }
            set { base.RightToLeft = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool ShowTreeLines {
            get { return base.ShowTreeLines; }
            set { base.ShowTreeLines = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string ImageUrlField {
            get { return base.ImageUrlField; }
            set { base.ImageUrlField = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool EnableNodeTextWrapping {
            get { return base.EnableNodeTextWrapping; }
            set { base.EnableNodeTextWrapping = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new event TreeViewNodeEventHandler CheckedChanged {
            add { base.CheckedChanged += value; }
            remove { base.CheckedChanged -= value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ImagesBase ParentImages {
            get { return base.ParentImages; }
            set { base.ParentImages = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new StylesBase ParentStyles {
            get { return base.ParentStyles; }
            set { base.ParentStyles = value; }
        }
        #endregion

        #region serialization
        /// <summary>
        /// Makes license checks that go through GetLicenseType use this Bootstrap type rather than
        /// the inherited one.
        /// </summary>
        protected override System.Type GetLicenseType() {
            return typeof(BootstrapTreeView);
        }
        #endregion

        /// <summary>
        /// The casts in Nodes, SelectedNode and the event overrides expect Bootstrap node types.
        /// These two factory overrides are where the Bootstrap-specific mediators are supplied for
        /// the real and virtual data modes.
        /// </summary>
        protected override TreeViewDataMediator CreateRealModeDataMediator() {
            return new BootstrapRealModeTreeViewDataMediator(this);
        }
        protected override TreeViewDataMediator CreateVirtualModeDataMediator() {
            return new BootstrapVirtualModeTreeViewDataMediator(this);
        }
        /// <summary>
        /// Designer type named as a string, as with the class-level Designer attribute.
        /// </summary>
        protected override string GetControlDesignerType() {
            return "DevExpress.Web.Bootstrap.Design.BootstrapTreeViewNodesOwner";
        }
        /// <summary>
        /// Fresh Bootstrap arguments are built only when a handler exists. The handler gets a new
        /// args object; only a Cancel it sets is copied back to the caller's instance.
        /// </summary>
        protected internal override void OnNodeClick(TreeViewNodeEventArgs e) {
            BootstrapTreeViewNodeEventHandler handler = (BootstrapTreeViewNodeEventHandler)Events[EventNodeClick];
            if(handler != null) {
                // e is a by-value parameter, so reassigning it changes only the local. The caller
                // keeps its own args. A null Node passes the cast, and a non-Bootstrap node throws
                // InvalidCastException.
                e = new BootstrapTreeViewNodeEventArgs((BootstrapTreeViewNode)e.Node);
                handler(this, (BootstrapTreeViewNodeEventArgs)e);
            }
        }
        /// <summary>
        /// With no handler attached, the caller's Cancel keeps whatever value it already had. If a
        /// handler sets Cancel to true, originalArgs.Cancel becomes true after the call.
        /// </summary>
        protected internal override void OnExpandedChanging(TreeViewNodeCancelEventArgs e) {
            BootstrapTreeViewNodeCancelEventHandler handler = (BootstrapTreeViewNodeCancelEventHandler)Events[EventExpandedChanging];
            if(handler != null) {
                // The cancel args are cast to the node event args to reach Node. A Cancel set by
                // the handler is copied back to the caller's args after the handler runs.
                TreeViewNodeCancelEventArgs originalArgs = e;
                e = new BootstrapTreeViewNodeCancelEventArgs((BootstrapTreeViewNode)((TreeViewNodeEventArgs)e).Node);
                handler(this, (BootstrapTreeViewNodeCancelEventArgs)e);
                originalArgs.Cancel = e.Cancel;
            }
        }
        protected internal override void OnExpandedChanged(TreeViewNodeEventArgs e) {
            BootstrapTreeViewNodeEventHandler handler = (BootstrapTreeViewNodeEventHandler)Events[EventExpandedChanged];
            if(handler != null) {
                // Only the node is carried over to the new args. The caller's args object is left
                // untouched.
                e = new BootstrapTreeViewNodeEventArgs((BootstrapTreeViewNode)e.Node);
                handler(this, (BootstrapTreeViewNodeEventArgs)e);
            }
        }
        protected internal override void OnNodeDataBound(TreeViewNodeEventArgs e) {
            BootstrapTreeViewNodeEventHandler handler = (BootstrapTreeViewNodeEventHandler)Events[EventNodeDataBound];
            if(handler != null) {
                // Same wrapping as OnExpandedChanged: a new Bootstrap args object around the cast
                // node, which the caller never sees.
                e = new BootstrapTreeViewNodeEventArgs((BootstrapTreeViewNode)e.Node);
                handler(this, (BootstrapTreeViewNodeEventArgs)e);
            }
        }
        /// <summary>
        /// Because e is passed by ref, reassigning it replaces the caller's args with the Bootstrap
        /// instance. Anything the handler sets on it is therefore visible to the caller afterwards.
        /// </summary>
        protected internal override void OnVirtualModeCreateChildren(ref TreeViewVirtualModeCreateChildrenEventArgs e) {
            BootstrapTreeViewVirtualModeCreateChildrenEventHandler handler = (BootstrapTreeViewVirtualModeCreateChildrenEventHandler)Events[EventVirtualModeCreateChildren];
            if(handler != null) {
                // Only NodeName is copied from the incoming args. Any other data they held is not
                // carried into the new object.
                e = new BootstrapTreeViewVirtualModeCreateChildrenEventArgs(e.NodeName);
                handler(this, (BootstrapTreeViewVirtualModeCreateChildrenEventArgs)e);
            }
        }
        /// <summary>
        /// This override is protected rather than protected internal, unlike the others.
        /// </summary>
        protected override void OnNodeCommand(TreeViewNodeCommandEventArgs e) {
            BootstrapTreeViewNodeCommandEventHandler handler = (BootstrapTreeViewNodeCommandEventHandler)Events[EventNodeCommand];
            if(handler != null) {
                // A CommandEventArgs is rebuilt from the incoming command name and argument,
                // because the Bootstrap args constructor takes one alongside the node and the
                // command source.
                CommandEventArgs args = new CommandEventArgs(e.CommandName, e.CommandArgument);
                e = new BootstrapTreeViewNodeCommandEventArgs((BootstrapTreeViewNode)e.Node, e.CommandSource, args);
                handler(this, (BootstrapTreeViewNodeCommandEventArgs)e);
            }
        }

        #region ISimpleRenderControl
        public override void RegisterStyleSheets() {
            // The base is not called, so only the Bootstrap system CSS is registered. DesignMode
            // is passed through, so registration can differ in the designer.
            BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
        }

        public override bool IsClientSideAPIEnabled() {
            // Example: if the base returns false but AllowSelectNode is true, the result is true,
            // so enabling node selection alone turns on the client-side API.
            return base.IsClientSideAPIEnabled() || AllowSelectNode;
        }

        protected override bool IsStateIncludeScriptEnabled() {
            // Ties inclusion of the client state script to whether scripts are enabled at all for
            // this control.
            return IsScriptEnabled();
        }

        protected override void RegisterIncludeScripts() {
            // The inherited scripts are registered first, then the shared Bootstrap scripts, and
            // the tree view resource last.
            base.RegisterIncludeScripts();
            BootstrapRenderUtils.RegisterBaseScripts(Page);
            RegisterIncludeScript(typeof(BootstrapMenu), BSTreeViewScriptResourceName);
        }

        protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            // Loading-panel settings are sent to the client only when a loading panel exists.
            // HasLoadingDiv is passed along so the created properties reflect whether a loading
            // div is present.
            if(HasLoadingPanel()) {
                BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
            }
        }

        protected override string GetClientObjectClassName() {
            // The client object is created under this Bootstrap class name instead of the
            // inherited one.
            return "dx.BootstrapClientTreeView";
        }

        protected override void CreateControlHierarchy() {
            // The whole child tree is a single BootstrapTreeViewMainControl built from this
            // control. The base hierarchy is not created because base.CreateControlHierarchy is
            // not called.
            Controls.Add(new BootstrapTreeViewMainControl(this));
        }

        /// <summary>
        /// The empty override skips the base preparation step entirely.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            // Do nothing
        }
        #endregion

        protected override IStateManager[] GetStateManagedObjects() {
            // Adds CssClasses to the base list of state-managed objects so its settings take part
            // in view-state tracking. Reading the property here creates it if it does not exist
            // yet.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
        }
    }
}
