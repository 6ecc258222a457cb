// Stand-in for the web controls' tab control and page control (tabs, tab pages with their content, the active tab, tab events,
// the shared tab-control properties) that fragment 053's Bootstrap tab/page controls and tabbed layout groups derive from
// (written from those callers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>
    /// Imitates the library's tab and page controls: tabs and pages sit in a collection owned by a
    /// control, and each tab finds its control and whether it is active through that collection.
    /// The active index is stored as set but read back clamped to the tab range, or -1 when there
    /// are no tabs. ClickTab raises the click event, then the cancelable changing event, and only
    /// then sets the active tab and raises the changed event. Tab templates and images fall back
    /// from the tab's own to the control's. Data binding rebuilds the tabs, one per item, inside an
    /// update lock, and Merge copies shared settings by view state key.
    /// </summary>
    public enum TabPosition { Top, Bottom, Left, Right }
    /// <summary>How the tabs are spread along their row.</summary>
    public enum TabAlign { Left, Center, Right, Justify }
    public class TabControlStyle : AppearanceStyle { }
    public class ContentStyle : AppearanceStyle { }
    public class SpaceTabTemplateStyle : AppearanceStyle { }

    /// <summary>A tab of a tab or page control: its text, link, image and look; it knows whether it is the active one.</summary>
    public abstract class TabBase : CollectionItem {
        readonly TabImageProperties tabImage = new TabImageProperties();
        readonly TabImageProperties activeTabImage = new TabImageProperties();
        readonly TabStyle tabStyle = new TabStyle();
        readonly TabStyle activeTabStyle = new TabStyle();
        protected TabBase() : this(string.Empty, string.Empty, string.Empty, string.Empty, string.Empty) { }
        protected TabBase(string text) : this(text, string.Empty) { }
        protected TabBase(string text, string name) : this(text, name, string.Empty) { }
        protected TabBase(string text, string name, string imageUrl) : this(text, name, imageUrl, string.Empty) { }
        protected TabBase(string text, string name, string imageUrl, string navigateUrl) : this(text, name, imageUrl, navigateUrl, string.Empty) { }
        protected TabBase(string text, string name, string imageUrl, string navigateUrl, string target) {
            Text = text; Name = name; NavigateUrl = navigateUrl; Target = target;
            if(!string.IsNullOrEmpty(imageUrl)) tabImage.Url = imageUrl;
        }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool ClientEnabled { get { return GetBoolProperty("ClientEnabled", true); } set { SetBoolProperty("ClientEnabled", true, value); } }
        public bool NewLine { get { return GetBoolProperty("NewLine", false); } set { SetBoolProperty("NewLine", false, value); } }
        /// <summary>The tab's own templates (the control's are used where these are not set).</summary>
        public ITemplate TabTemplate { get; set; }
        public ITemplate ActiveTabTemplate { get; set; }
        public ITemplate TabTextTemplate { get; set; }
        public ITemplate ActiveTabTextTemplate { get; set; }
        public TabImageProperties TabImage { get { return tabImage; } }
        public TabImageProperties ActiveTabImage { get { return activeTabImage; } }
        public TabStyle TabStyle { get { return tabStyle; } }
        public TabStyle ActiveTabStyle { get { return activeTabStyle; } }
        /// <summary>The control the tab belongs to (null while it is in no control's collection).</summary>
        public ASPxTabControlBase TabControl { get { TabCollectionBase tabs = Collection as TabCollectionBase; return tabs == null ? null : tabs.TabControl; } }
        /// <summary>True when the tab is its control's active tab.</summary>
        public bool IsActive { get { ASPxTabControlBase control = TabControl; return control != null && control.ActiveTabIndex == Index; } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            TabBase tab = source as TabBase;
            if(tab == null) return;
            Text = tab.Text; Name = tab.Name; NavigateUrl = tab.NavigateUrl; Target = tab.Target; ToolTip = tab.ToolTip;
            Visible = tab.Visible; ClientVisible = tab.ClientVisible; Enabled = tab.Enabled; ClientEnabled = tab.ClientEnabled; NewLine = tab.NewLine;
            TabImage.Assign(tab.TabImage); ActiveTabImage.Assign(tab.ActiveTabImage);
            TabStyle.CopyFrom(tab.TabStyle); ActiveTabStyle.CopyFrom(tab.ActiveTabStyle);
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { TabImage, ActiveTabImage }; }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }
    /// <summary>A tab of a tab control.</summary>
    public class Tab : TabBase {
        public Tab() { }
        public Tab(string text) : base(text) { }
        public Tab(string text, string name) : base(text, name) { }
        public Tab(string text, string name, string imageUrl) : base(text, name, imageUrl) { }
        public Tab(string text, string name, string imageUrl, string navigateUrl) : base(text, name, imageUrl, navigateUrl) { }
        public Tab(string text, string name, string imageUrl, string navigateUrl, string target) : base(text, name, imageUrl, navigateUrl, target) { }
    }
    /// <summary>A page of a page control: a tab with the controls shown while it is active.</summary>
    public class TabPage : TabBase {
        ContentControl contentControl;
        public TabPage() { }
        public TabPage(string text) : base(text) { }
        public TabPage(string text, string name) : base(text, name) { }
        public TabPage(string text, string name, string imageUrl) : base(text, name, imageUrl) { }
        public TabPage(string text, string name, string imageUrl, string navigateUrl) : base(text, name, imageUrl, navigateUrl) { }
        /// <summary>The container of the page's controls.</summary>
        public ContentControl ContentControl { get { return contentControl ?? (contentControl = new ContentControl()); } }
        public ControlCollection Controls { get { return ContentControl.Controls; } }
    }

    /// <summary>The tabs of a tab or page control, in order.</summary>
    public abstract class TabCollectionBase : Collection {
        protected TabCollectionBase() { }
        protected TabCollectionBase(ASPxTabControlBase tabControl) : base(tabControl) { TabControl = tabControl; }
        public ASPxTabControlBase TabControl { get; private set; }
        public TabBase this[int index] { get { return (TabBase)GetItem(index); } }
        protected override void OnChanged() { if(!IsUpdateLocked) base.OnChanged(); }
        public TabBase FindByName(string name) { foreach(TabBase tab in this) if(tab.Name == name) return tab; return null; }
        public TabBase FindByText(string text) { foreach(TabBase tab in this) if(tab.Text == text) return tab; return null; }
        public int GetVisibleTabCount() { int count = 0; foreach(TabBase tab in this) if(tab.Visible) count++; return count; }
        public int GetVisibleTabItemCount() { return GetVisibleTabCount(); }
        public TabBase GetVisibleTabItem(int index) { return GetVisibleTab(index); }
        /// <summary>The visible tab at the index among the visible ones (null past the end).</summary>
        public TabBase GetVisibleTab(int index) { foreach(TabBase tab in this) if(tab.Visible && index-- == 0) return tab; return null; }
    }
    public class TabCollection : TabCollectionBase {
        public TabCollection() { }
        public TabCollection(ASPxTabControl tabControl) : base(tabControl) { }
        protected override Type GetKnownType() { return typeof(Tab); }
        public new Tab this[int index] { get { return (Tab)GetItem(index); } }
        public Tab Add(string text) { return Add(text, string.Empty); }
        public Tab Add(string text, string name) { Tab tab = new Tab(text, name); Add(tab); return tab; }
        public new Tab FindByName(string name) { return (Tab)base.FindByName(name); }
        public new Tab FindByText(string text) { return (Tab)base.FindByText(text); }
    }
    public class TabPageCollection : TabCollectionBase {
        public TabPageCollection() { }
        public TabPageCollection(ASPxPageControl pageControl) : base(pageControl) { }
        protected override Type GetKnownType() { return typeof(TabPage); }
        public new TabPage this[int index] { get { return (TabPage)GetItem(index); } }
        public TabPage Add(string text) { return Add(text, string.Empty); }
        public TabPage Add(string text, string name) { TabPage page = CreateTabPage(); page.Text = text; page.Name = name; Add(page); return page; }
        protected virtual TabPage CreateTabPage() { return (TabPage)Activator.CreateInstance(GetKnownType()); }
        public new TabPage FindByName(string name) { return (TabPage)base.FindByName(name); }
        public new TabPage FindByText(string text) { return (TabPage)base.FindByText(text); }
        public int GetVisibleTabPageCount() { return GetVisibleTabCount(); }
        public TabPage GetVisibleTabPage(int index) { return (TabPage)GetVisibleTab(index); }
    }
    /// <summary>The names of the data fields a tab control binds its tabs to.</summary>
    public class TabDataFields : PropertiesBase {
        public TabDataFields() : base(null) { }
        public TabDataFields(IPropertiesOwner owner) : base(owner) { }
        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string NameField { get { return GetStringProperty("NameField", string.Empty); } set { SetStringProperty("NameField", string.Empty, value); } }
        public string NavigateUrlField { get { return GetStringProperty("NavigateUrlField", string.Empty); } set { SetStringProperty("NavigateUrlField", string.Empty, value); } }
        public string ToolTipField { get { return GetStringProperty("ToolTipField", string.Empty); } set { SetStringProperty("ToolTipField", string.Empty, value); } }
        public string NavigateUrlFormatString { get { return GetStringProperty("NavigateUrlFormatString", "{0}"); } set { SetStringProperty("NavigateUrlFormatString", "{0}", value); } }
    }

    /// <summary>The client script run on the tab control's client events.</summary>
    public class TabControlClientSideEvents : ClientSideEventsBase {
        public TabControlClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        public string ActiveTabChanged { get { return GetEventHandler("ActiveTabChanged"); } set { SetEventHandler("ActiveTabChanged", value); } }
        public string ActiveTabChanging { get { return GetEventHandler("ActiveTabChanging"); } set { SetEventHandler("ActiveTabChanging", value); } }
        public string TabClick { get { return GetEventHandler("TabClick"); } set { SetEventHandler("TabClick", value); } }
        protected override void AddEventNames(List<string> names) { base.AddEventNames(names); names.AddRange(new[] { "ActiveTabChanged", "ActiveTabChanging", "TabClick" }); }
    }
    /// <summary>The container a tab's template is instantiated in (its data item is the tab).</summary>
    public class TabControlTemplateContainerBase : TemplateContainerBase {
        public TabControlTemplateContainerBase(TabBase tab, bool isActive) : base(tab.Index, tab) { Tab = tab; IsActive = isActive; }
        public TabBase Tab { get; private set; }
        public bool IsActive { get; private set; }
    }
    public class TabControlTemplateContainer : TabControlTemplateContainerBase {
        public TabControlTemplateContainer(Tab tab, bool isActive) : base(tab, isActive) { }
        public new Tab Tab { get { return (Tab)base.Tab; } }
    }
    public class PageControlTemplateContainer : TabControlTemplateContainerBase {
        public PageControlTemplateContainer(TabPage tabPage, bool isActive) : base(tabPage, isActive) { }
        public TabPage TabPage { get { return (TabPage)Tab; } }
    }
    public class TabControlEventArgs : EventArgs {
        public TabControlEventArgs(TabBase tab) { Tab = tab; }
        public TabBase Tab { get; private set; }
    }
    public class TabControlCancelEventArgs : TabControlEventArgs {
        public TabControlCancelEventArgs(TabBase tab) : base(tab) { }
        public bool Cancel { get; set; }
        public bool ProcessOnServer { get; set; }
    }
    public class TabControlCommandEventArgs : CommandEventArgs {
        public TabControlCommandEventArgs(TabBase tab, object commandSource, CommandEventArgs originalArgs) : base(originalArgs) { Tab = tab; CommandSource = commandSource; }
        public TabBase Tab { get; private set; }
        public object CommandSource { get; private set; }
    }
    public delegate void TabControlEventHandler(object source, TabControlEventArgs e);
    public delegate void TabControlCancelEventHandler(object source, TabControlCancelEventArgs e);
    public delegate void TabControlCommandEventHandler(object source, TabControlCommandEventArgs e);

    /// <summary>The tab and page controls' base: the tabs, the active one, their look, and the tab events (a tab click makes it active).</summary>
    public abstract partial class ASPxTabControlBase : ASPxDataWebControl {
        protected static readonly object EventTabClick = new object(), EventActiveTabChanged = new object(), EventActiveTabChanging = new object(), EventTabCommand = new object();
        TabCollectionBase tabs;
        TabControlProperties properties;
        protected ASPxTabControlBase() { }
        /// <summary>The tabs (made by the derived control).</summary>
        protected internal TabCollectionBase TabItems { get { return tabs ?? (tabs = CreateTabItemsCollection()); } }
        protected abstract TabCollectionBase CreateTabItemsCollection();
        /// <summary>The settings the control shares with its owner (a tabbed layout group merges its own into them).</summary>
        public TabControlProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
        protected virtual TabControlProperties CreateProperties() { return new TabControlProperties(this); }
        Paddings paddings;
        public virtual Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public virtual bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        readonly TabImageProperties tabImage = new TabImageProperties(), activeTabImage = new TabImageProperties();
        readonly ButtonImageProperties scrollLeftButtonImage = new ButtonImageProperties(), scrollRightButtonImage = new ButtonImageProperties();
        readonly TabStyle tabStyle = new TabStyle(), activeTabStyle = new TabStyle();
        readonly ContentStyle contentStyle = new ContentStyle();
        readonly ButtonStyle scrollButtonStyle = new ButtonStyle();
        readonly SpaceTabTemplateStyle spaceAfterTabsTemplateStyle = new SpaceTabTemplateStyle(), spaceBeforeTabsTemplateStyle = new SpaceTabTemplateStyle();
        readonly LinkStyle linkStyle = new LinkStyle();
        SettingsLoadingPanel settingsLoadingPanel;
        TabControlClientSideEvents clientSideEvents;
        public TabPosition TabPosition { get { return Properties.TabPosition; } set { Properties.TabPosition = value; } }
        public bool EnableHotTrack { get { return Properties.EnableHotTrack; } set { Properties.EnableHotTrack = value; } }
        public bool EnableTabScrolling { get { return Properties.EnableTabScrolling; } set { Properties.EnableTabScrolling = value; } }
        public bool ShowTabs { get { return GetBoolProperty("ShowTabs", true); } set { SetBoolProperty("ShowTabs", true, value); } }
        public Unit TabSpacing { get { return (Unit)GetObjectProperty("TabSpacing", Unit.Empty); } set { SetObjectProperty("TabSpacing", Unit.Empty, value); } }
        public Unit ScrollButtonsIndent { get { return (Unit)GetObjectProperty("ScrollButtonsIndent", Unit.Empty); } set { SetObjectProperty("ScrollButtonsIndent", Unit.Empty, value); } }
        public Unit ScrollButtonSpacing { get { return (Unit)GetObjectProperty("ScrollButtonSpacing", Unit.Empty); } set { SetObjectProperty("ScrollButtonSpacing", Unit.Empty, value); } }
        public string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
        public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        /// <summary>Whether the control keeps its active tab in a cookie (under its own id unless one is given).</summary>
        public bool SaveStateToCookies { get { return GetBoolProperty("SaveStateToCookies", false); } set { SetBoolProperty("SaveStateToCookies", false, value); } }
        public string SaveStateToCookiesID { get { return GetStringProperty("SaveStateToCookiesID", string.Empty); } set { SetStringProperty("SaveStateToCookiesID", string.Empty, value); } }
        /// <summary>Whether a page's content is loaded by a callback when its tab is first made active.</summary>
        public bool EnableCallBacks { get { return GetBoolProperty("EnableCallBacks", false); } set { SetBoolProperty("EnableCallBacks", false, value); } }
        public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
        public TabImageProperties TabImage { get { return tabImage; } }
        public TabImageProperties ActiveTabImage { get { return activeTabImage; } }
        public ButtonImageProperties ScrollLeftButtonImage { get { return scrollLeftButtonImage; } }
        public ButtonImageProperties ScrollRightButtonImage { get { return scrollRightButtonImage; } }
        public TabStyle TabStyle { get { return tabStyle; } }
        public TabStyle ActiveTabStyle { get { return activeTabStyle; } }
        public ContentStyle ContentStyle { get { return contentStyle; } }
        public ButtonStyle ScrollButtonStyle { get { return scrollButtonStyle; } }
        public SpaceTabTemplateStyle SpaceAfterTabsTemplateStyle { get { return spaceAfterTabsTemplateStyle; } }
        public SpaceTabTemplateStyle SpaceBeforeTabsTemplateStyle { get { return spaceBeforeTabsTemplateStyle; } }
        public LinkStyle LinkStyle { get { return linkStyle; } }
        public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
        public TabControlClientSideEvents ClientSideEvents { get { return clientSideEvents ?? (clientSideEvents = new TabControlClientSideEvents(this)); } }
        /// <summary>Whether a page's content comes by callback (so only the active page's content is rendered now).</summary>
        public bool IsLoadTabByCallbackInternal() { return EnableCallBacks && !DesignMode; }
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
        /// <summary>The ids of a page's content div and content control (by the page's index).</summary>
        public string GetContentDivID(TabBase tab) { return "C" + tab.Index.ToString(System.Globalization.CultureInfo.InvariantCulture); }
        public string GetContentControlID(TabBase tab) { return "CC" + tab.Index.ToString(System.Globalization.CultureInfo.InvariantCulture); }
        public TabAlign TabAlign { get { return (TabAlign)GetEnumProperty("TabAlign", TabAlign.Left); } set { SetEnumProperty("TabAlign", TabAlign.Left, value); } }
        public ITemplate TabTemplate { get; set; }
        public ITemplate ActiveTabTemplate { get; set; }
        public ITemplate TabTextTemplate { get; set; }
        public ITemplate ActiveTabTextTemplate { get; set; }
        /// <summary>Whether a tab's visibility is switched on the client (the client API can show and hide tabs).</summary>
        public bool UseClientSideVisibility(TabBase tab) { return IsClientSideAPIEnabled() || EnableClientSideAPI; }
        public ITemplate GetTabTemplate(TabBase tab, bool isActive) { ITemplate own = isActive ? tab.ActiveTabTemplate : tab.TabTemplate; return own ?? (isActive ? ActiveTabTemplate ?? TabTemplate : TabTemplate); }
        public ITemplate GetTabTextTemplate(TabBase tab, bool isActive) { ITemplate own = isActive ? tab.ActiveTabTextTemplate : tab.TabTextTemplate; return own ?? (isActive ? ActiveTabTextTemplate ?? TabTextTemplate : TabTextTemplate); }
        public string GetTabTemplateContainerID(TabBase tab, bool isActive) { return (isActive ? "ATTC" : "TTC") + tab.Index.ToString(System.Globalization.CultureInfo.InvariantCulture); }
        public string GetTabTextTemplateContainerID(TabBase tab, bool isActive) { return (isActive ? "ATTTC" : "TTTC") + tab.Index.ToString(System.Globalization.CultureInfo.InvariantCulture); }
        public string GetTabElementID(TabBase tab, bool isActive) { return (isActive ? "AT" : "T") + tab.Index.ToString(System.Globalization.CultureInfo.InvariantCulture); }
        public string GetTabText(TabBase tab) { return tab.Text; }
        public string GetTabTarget(TabBase tab) { return tab.Target; }
        public bool GetTabEnabled(TabBase tab) { return tab.Enabled && IsEnabled(); }
        /// <summary>The tab's image for its state: its own when it has one, else the control's.</summary>
        public TabImageProperties GetTabImage(TabBase tab, bool isActive) {
            TabImageProperties own = isActive ? tab.ActiveTabImage : tab.TabImage;
            if(!own.IsEmpty) return own;
            return isActive && !ActiveTabImage.IsEmpty ? ActiveTabImage : TabImage;
        }
        /// <summary>A data field name changed: the tabs are made again from the data on the next binding.</summary>
        protected void OnDataFieldChanged() { if(DataSource != null || !string.IsNullOrEmpty(DataSourceID)) ChildControlsCreated = false; }
        /// <summary>The templates shown after and before the tabs.</summary>
        public virtual ITemplate SpaceAfterTabsTemplate { get; set; }
        public virtual ITemplate SpaceBeforeTabsTemplate { get; set; }
        public int ActiveTabIndex {
            get { int index = GetIntProperty("ActiveTabIndex", 0); return TabItems.Count == 0 ? -1 : Math.Max(0, Math.Min(index, TabItems.Count - 1)); }
            set { SetIntProperty("ActiveTabIndex", 0, value); }
        }
        public TabBase ActiveTabItem {
            get { int index = ActiveTabIndex; return index < 0 ? null : (TabBase)TabItems.GetItem(index); }
            set { if(value != null) ActiveTabIndex = TabItems.IndexOf(value); }
        }
        /// <summary>Makes the tab active as a click does: the changing event may cancel it, the changed event tells of it.</summary>
        public bool ClickTab(TabBase tab) {
            TabControlCancelEventArgs click = new TabControlCancelEventArgs(tab);
            OnTabClick(ref click);
            if(click.Cancel || tab.IsActive) return false;
            TabControlCancelEventArgs changing = new TabControlCancelEventArgs(tab);
            OnActiveTabChanging(ref changing);
            if(changing.Cancel) return false;
            ActiveTabItem = tab;
            OnActiveTabChanged(new TabControlEventArgs(tab));
            return true;
        }
        public event TabControlCancelEventHandler TabClick { add { Events.AddHandler(EventTabClick, value); } remove { Events.RemoveHandler(EventTabClick, value); } }
        public event TabControlEventHandler ActiveTabChanged { add { Events.AddHandler(EventActiveTabChanged, value); } remove { Events.RemoveHandler(EventActiveTabChanged, value); } }
        public event TabControlCancelEventHandler ActiveTabChanging { add { Events.AddHandler(EventActiveTabChanging, value); } remove { Events.RemoveHandler(EventActiveTabChanging, value); } }
        public event TabControlCommandEventHandler TabCommand { add { Events.AddHandler(EventTabCommand, value); } remove { Events.RemoveHandler(EventTabCommand, value); } }
        protected virtual void OnTabClick(ref TabControlCancelEventArgs e) { TabControlCancelEventHandler handler = (TabControlCancelEventHandler)Events[EventTabClick]; if(handler != null) handler(this, e); }
        protected virtual void OnActiveTabChanged(TabControlEventArgs e) { TabControlEventHandler handler = (TabControlEventHandler)Events[EventActiveTabChanged]; if(handler != null) handler(this, e); }
        protected virtual void OnActiveTabChanging(ref TabControlCancelEventArgs e) { TabControlCancelEventHandler handler = (TabControlCancelEventHandler)Events[EventActiveTabChanging]; if(handler != null) handler(this, e); }
        protected virtual void OnTabCommand(TabControlCommandEventArgs e) { TabControlCommandEventHandler handler = (TabControlCommandEventHandler)Events[EventTabCommand]; if(handler != null) handler(this, e); }
        /// <summary>The url a tab's link goes to: its own, else none (the tab is switched on the client).</summary>
        protected internal virtual string GetTabNavigateUrl(TabBase tabBase, bool isActive) { return tabBase == null ? string.Empty : tabBase.NavigateUrl; }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { TabItems, Properties }; }
    }
    /// <summary>A row of tabs.</summary>
    public partial class ASPxTabControl : ASPxTabControlBase {
        protected static readonly object EventTabDataBound = new object();
        public TabCollection Tabs { get { return (TabCollection)TabItems; } }
        public Tab ActiveTab { get { return (Tab)ActiveTabItem; } set { ActiveTabItem = value; } }
        protected override TabCollectionBase CreateTabItemsCollection() { return new TabCollection(this); }
        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string NameField { get { return GetStringProperty("NameField", string.Empty); } set { SetStringProperty("NameField", string.Empty, value); } }
        public string NavigateUrlField { get { return GetStringProperty("NavigateUrlField", string.Empty); } set { SetStringProperty("NavigateUrlField", string.Empty, value); } }
        public string ToolTipField { get { return GetStringProperty("ToolTipField", string.Empty); } set { SetStringProperty("ToolTipField", string.Empty, value); } }
        public string TabImageUrlField { get { return GetStringProperty("TabImageUrlField", string.Empty); } set { SetStringProperty("TabImageUrlField", string.Empty, value); } }
        public event TabControlEventHandler TabDataBound { add { Events.AddHandler(EventTabDataBound, value); } remove { Events.RemoveHandler(EventTabDataBound, value); } }
        protected virtual TabDataFields CreateTabDataFields() { return new TabDataFields(); }
        /// <summary>Takes the control's field names into the data fields.</summary>
        protected virtual void AssignTabDataFields(TabDataFields dataFields) {
            dataFields.TextField = TextField;
            dataFields.NameField = NameField;
            dataFields.NavigateUrlField = NavigateUrlField;
            dataFields.ToolTipField = ToolTipField;
        }
        protected virtual Tab CreateTab() { return new Tab(); }
        /// <summary>Sets a tab from its data item: a site map node gives its title and url, another item the fields named (the text defaults to
        /// the item's text).</summary>
        protected virtual void DataBindTabProperties(Tab tab, object tabObject, TabDataFields dataFields) {
            SiteMapNode node = tabObject as SiteMapNode;
            if(node != null) { tab.Text = node.Title; tab.NavigateUrl = node.Url; tab.ToolTip = node.Description; tab.Name = node.Key; return; }
            tab.Text = string.IsNullOrEmpty(dataFields.TextField) ? Convert.ToString(tabObject) : Convert.ToString(DataBinder.Eval(tabObject, dataFields.TextField));
            if(!string.IsNullOrEmpty(dataFields.NameField)) tab.Name = Convert.ToString(DataBinder.Eval(tabObject, dataFields.NameField));
            if(!string.IsNullOrEmpty(dataFields.NavigateUrlField)) tab.NavigateUrl = string.Format(dataFields.NavigateUrlFormatString, DataBinder.Eval(tabObject, dataFields.NavigateUrlField));
            if(!string.IsNullOrEmpty(dataFields.ToolTipField)) tab.ToolTip = Convert.ToString(DataBinder.Eval(tabObject, dataFields.ToolTipField));
        }
        protected virtual void OnTabDataBound(TabControlEventArgs e) { TabControlEventHandler handler = (TabControlEventHandler)Events[EventTabDataBound]; if(handler != null) handler(this, e); }
        /// <summary>Makes the tabs again, one per data item.</summary>
        protected internal override void PerformDataBinding(string dataHelperName, IEnumerable data) {
            if(data == null) return;
            TabDataFields dataFields = CreateTabDataFields();
            AssignTabDataFields(dataFields);
            Tabs.BeginUpdate();
            try {
                Tabs.Clear();
                foreach(object item in data) {
                    Tab tab = CreateTab();
                    DataBindTabProperties(tab, item, dataFields);
                    Tabs.Add(tab);
                    OnTabDataBound(new TabControlEventArgs(tab));
                }
            } finally { Tabs.EndUpdate(); }
        }
    }
    /// <summary>Tabs with a page each: the active page's controls are shown.</summary>
    public partial class ASPxPageControl : ASPxTabControlBase {
        public TabPageCollection TabPages { get { return (TabPageCollection)TabItems; } }
        public TabPage ActiveTabPage { get { return (TabPage)ActiveTabItem; } set { ActiveTabItem = value; } }
        protected override TabCollectionBase CreateTabItemsCollection() { return new TabPageCollection(this); }
        protected override TabControlProperties CreateProperties() { return new PageControlProperties(this); }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The settings of a tab control that its owner shares with it.</summary>
    public class TabControlProperties : PropertiesBase {
        /// <summary>How Merge copies: every setting, each setting the source has set, or only those the target has not set.</summary>
        public enum PropertiesAssignMode { All, PropertyByProperty, IfNotSet }
        public TabControlProperties(IPropertiesOwner owner) : base(owner) { }
        public bool EnableTabScrolling { get { return GetBoolProperty("EnableTabScrolling", false); } set { SetBoolProperty("EnableTabScrolling", false, value); } }
        public int ActiveTabIndex { get { return GetIntProperty("ActiveTabIndex", 0); } set { SetIntProperty("ActiveTabIndex", 0, value); } }
        public TabPosition TabPosition { get { return GetEnumProperty("TabPosition", TabPosition.Top); } set { SetEnumProperty("TabPosition", TabPosition.Top, value); } }
        public bool EnableHotTrack { get { return GetBoolProperty("EnableHotTrack", true); } set { SetBoolProperty("EnableHotTrack", true, value); } }
        /// <summary>Copies the source's settings in the given mode (the view state keys are the settings).</summary>
        public void Merge(TabControlProperties source, PropertiesAssignMode mode) {
            if(source == null) return;
            if(mode == PropertiesAssignMode.All) { Assign(source); return; }
            foreach(string key in source.ViewState.Keys) {
                if(mode == PropertiesAssignMode.IfNotSet && ViewState[key] != null) continue;
                ViewState[key] = source.ViewState[key];
            }
        }
    }
    /// <summary>The settings of a page control that its owner shares with its parts.</summary>
    public class PageControlProperties : TabControlProperties {
        public PageControlProperties(IPropertiesOwner owner) : base(owner) { }
    }
}
