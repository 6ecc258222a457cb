// Stand-in for the web controls' navigation bar (groups of items, their collections, the data fields and binding of groups and items
// to hierarchical data, the group and item events) that fragment 053's Bootstrap accordion derives from (written from those callers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>A group of a navigation bar: its header (text, link, images, looks), whether it is expanded, and its items.</summary>
    public partial class NavBarGroup {
        NavBarItemCollection items;
        readonly ImageProperties collapseImage = new ImageProperties(), expandImage = new ImageProperties();
        readonly ImageProperties headerImage = new ImageProperties(), headerImageCollapsed = new ImageProperties();
        readonly ItemImageProperties itemImage = new ItemImageProperties();
        readonly NavBarGroupHeaderStyle headerStyle = new NavBarGroupHeaderStyle(), headerStyleCollapsed = new NavBarGroupHeaderStyle();
        readonly NavBarGroupContentStyle contentStyle = new NavBarGroupContentStyle();
        readonly NavBarItemStyle itemStyle = new NavBarItemStyle();
        ItemBulletStyle itemBulletStyle;

        public NavBarGroup() { }
        public NavBarGroup(string text) : this(text, string.Empty) { }
        public NavBarGroup(string text, string name) : this(text, name, string.Empty) { }
        public NavBarGroup(string text, string name, string headerImageUrl) : this(text, name, headerImageUrl, string.Empty) { }
        public NavBarGroup(string text, string name, string headerImageUrl, string navigateUrl) : this(text, name, headerImageUrl, navigateUrl, string.Empty) { }
        public NavBarGroup(string text, string name, string headerImageUrl, string navigateUrl, string target) {
            Text = text; Name = name; NavigateUrl = navigateUrl; Target = target;
            if(!string.IsNullOrEmpty(headerImageUrl)) headerImage.Url = headerImageUrl;
        }

        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool Expanded { get { return GetBoolProperty("Expanded", true); } set { SetBoolProperty("Expanded", true, value); } }
        public bool AllowDragging { get { return GetBoolProperty("AllowDragging", false); } set { SetBoolProperty("AllowDragging", false, value); } }
        public GroupItemLinkMode ItemLinkMode { get { return GetObjectProperty("ItemLinkMode", default(GroupItemLinkMode)); } set { SetObjectProperty("ItemLinkMode", default(GroupItemLinkMode), value); } }
        public ImagePosition ItemImagePosition { get { return GetObjectProperty("ItemImagePosition", ImagePosition.Left); } set { SetObjectProperty("ItemImagePosition", ImagePosition.Left, value); } }
        public ItemBulletStyle ItemBulletStyle { get { return itemBulletStyle ?? (itemBulletStyle = new ItemBulletStyle()); } set { itemBulletStyle = value; } }
        public ImageProperties CollapseImage { get { return collapseImage; } }
        public ImageProperties ExpandImage { get { return expandImage; } }
        public ImageProperties HeaderImage { get { return headerImage; } }
        public ImageProperties HeaderImageCollapsed { get { return headerImageCollapsed; } }
        public ItemImageProperties ItemImage { get { return itemImage; } }
        public NavBarGroupHeaderStyle HeaderStyle { get { return headerStyle; } }
        public NavBarGroupHeaderStyle HeaderStyleCollapsed { get { return headerStyleCollapsed; } }
        public NavBarGroupContentStyle ContentStyle { get { return contentStyle; } }
        public NavBarItemStyle ItemStyle { get { return itemStyle; } }
        public ITemplate HeaderTemplate { get; set; }
        public ITemplate HeaderTemplateCollapsed { get; set; }
        public ITemplate ContentTemplate { get; set; }
        public ITemplate ItemTemplate { get; set; }
        public ITemplate ItemTextTemplate { get; set; }
        /// <summary>The data item the group was made from (while the navigation bar binds its data).</summary>
        public object DataItem { get; set; }
        /// <summary>The navigation bar the group is in.</summary>
        public ASPxNavBar NavBar { get { NavBarGroupCollection owner = Collection as NavBarGroupCollection; return owner == null ? null : owner.NavBar; } }
        public NavBarItemCollection Items {
            get {
                if(items == null) {
                    items = CreateItemsCollection();
                    items.Group = this;
                }
                return items;
            }
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            NavBarGroup group = source as NavBarGroup;
            if(group == null) return;
            CollapseImage.Assign(group.CollapseImage); ExpandImage.Assign(group.ExpandImage);
            HeaderImage.Assign(group.HeaderImage); HeaderImageCollapsed.Assign(group.HeaderImageCollapsed); ItemImage.Assign(group.ItemImage);
            HeaderStyle.CopyFrom(group.HeaderStyle); HeaderStyleCollapsed.CopyFrom(group.HeaderStyleCollapsed);
            ContentStyle.CopyFrom(group.ContentStyle); ItemStyle.CopyFrom(group.ItemStyle);
            HeaderTemplate = group.HeaderTemplate; HeaderTemplateCollapsed = group.HeaderTemplateCollapsed; ContentTemplate = group.ContentTemplate;
            ItemTemplate = group.ItemTemplate; ItemTextTemplate = group.ItemTextTemplate;
            if(group.items != null) Items.Assign(group.items);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> objects = new List<IStateManager> { CollapseImage, ExpandImage, HeaderImage, HeaderImageCollapsed, ItemImage };
            if(items != null) objects.Add(items);
            return objects.ToArray();
        }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }

    /// <summary>An item of a navigation bar's group: its text, link and image.</summary>
    public partial class NavBarItem {
        readonly ItemImageProperties image = new ItemImageProperties();
        public NavBarItem() { }
        public NavBarItem(string text) : this(text, string.Empty) { }
        public NavBarItem(string text, string name) : this(text, name, string.Empty) { }
        public NavBarItem(string text, string name, string imageUrl) : this(text, name, imageUrl, string.Empty) { }
        public NavBarItem(string text, string name, string imageUrl, string navigateUrl) : this(text, name, imageUrl, navigateUrl, string.Empty) { }
        public NavBarItem(string text, string name, string imageUrl, string navigateUrl, string target) {
            Text = text; Name = name; NavigateUrl = navigateUrl; Target = target;
            if(!string.IsNullOrEmpty(imageUrl)) image.Url = imageUrl;
        }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public ItemImageProperties Image { get { return image; } }
        public ITemplate Template { get; set; }
        public ITemplate TextTemplate { get; set; }
        /// <summary>The data item the item was made from (while the navigation bar binds its data).</summary>
        public object DataItem { get; set; }
        /// <summary>The group whose items hold this one.</summary>
        public NavBarGroup Group { get { NavBarItemCollection owner = Collection as NavBarItemCollection; return owner == null ? null : owner.Group; } }
        public ASPxNavBar NavBar { get { return Group == null ? null : Group.NavBar; } }
        /// <summary>Whether the item is the navigation bar's selected item.</summary>
        public bool Selected { get { return NavBar != null && NavBar.SelectedItem == this; } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            NavBarItem item = source as NavBarItem;
            if(item == null) return;
            Image.Assign(item.Image);
            Template = item.Template; TextTemplate = item.TextTemplate;
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { Image }; }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }

    /// <summary>The groups of a navigation bar.</summary>
    public partial class NavBarGroupCollection : IEnumerable<NavBarGroup> {
        public NavBarGroupCollection() { }
        public NavBarGroupCollection(ASPxNavBar navBar) { NavBar = navBar; }
        public ASPxNavBar NavBar { get; internal set; }
        protected override Type GetKnownType() { return typeof(NavBarGroup); }
        public NavBarGroup this[int index] { get { return (NavBarGroup)GetItem(index); } set { RemoveAt(index); Insert(index, value); } }
        protected NavBarGroup AddInternal(NavBarGroup group) { Add(group); return group; }
        public NavBarGroup Add() { return AddInternal(new NavBarGroup()); }
        public NavBarGroup Add(string text) { return AddInternal(new NavBarGroup(text)); }
        public NavBarGroup Add(string text, string name) { return AddInternal(new NavBarGroup(text, name)); }
        public NavBarGroup Add(string text, string name, string headerImageUrl) { return AddInternal(new NavBarGroup(text, name, headerImageUrl)); }
        public NavBarGroup Add(string text, string name, string headerImageUrl, string navigateUrl) { return AddInternal(new NavBarGroup(text, name, headerImageUrl, navigateUrl)); }
        public NavBarGroup Add(string text, string name, string headerImageUrl, string navigateUrl, string target) { return AddInternal(new NavBarGroup(text, name, headerImageUrl, navigateUrl, target)); }
        /// <summary>The group at the index, or null for an index out of range (e.g. -1 for "not found").</summary>
        protected NavBarGroup FindByIndex(int index) { return index >= 0 && index < Count ? this[index] : null; }
        protected int IndexOfName(string name) { return IndexOf<NavBarGroup>(group => group.Name == name); }
        protected int IndexOfText(string text) { return IndexOf<NavBarGroup>(group => group.Text == text); }
        public NavBarGroup FindByName(string name) { return FindByIndex(IndexOfName(name)); }
        public NavBarGroup FindByText(string text) { return FindByIndex(IndexOfText(text)); }
        IEnumerable<T> Items<T>() where T : NavBarGroup { foreach(CollectionItem item in InnerList) if(item is T) yield return (T)item; }
        IEnumerator<NavBarGroup> IEnumerable<NavBarGroup>.GetEnumerator() { return Items<NavBarGroup>().GetEnumerator(); }
        public void AddRange<T>(IEnumerable<T> groups) where T : NavBarGroup { if(groups != null) foreach(T group in groups.ToList()) Add(group); }
        public int IndexOf<T>(Predicate<T> match) where T : NavBarGroup { for(int i = 0; i < Count; i++) { T group = GetItem(i) as T; if(group != null && match(group)) return i; } return -1; }
        public T Find<T>(Predicate<T> match) where T : NavBarGroup { return Items<T>().FirstOrDefault(group => match(group)); }
        public IEnumerable<T> FindAll<T>(Predicate<T> match) where T : NavBarGroup { return Items<T>().Where(group => match(group)).ToList(); }
        public void RemoveAll<T>(Predicate<T> match) where T : NavBarGroup { foreach(T group in FindAll(match)) Remove(group); }
        public void ForEach<T>(Action<T> action) where T : NavBarGroup { foreach(T group in Items<T>().ToList()) action(group); }
        public List<TOutput> ConvertAll<TOutput, T>(Converter<T, TOutput> converter) where T : NavBarGroup { return Items<T>().Select(group => converter(group)).ToList(); }
        public int GetVisibleItemCount() { return Items<NavBarGroup>().Count(group => group.Visible); }
        public NavBarGroup GetVisibleItem(int index) { return Items<NavBarGroup>().Where(group => group.Visible).ElementAtOrDefault(index); }
    }

    /// <summary>The items of a navigation bar's group.</summary>
    public partial class NavBarItemCollection : IEnumerable<NavBarItem> {
        public NavBarItemCollection() { }
        public NavBarItemCollection(NavBarGroup group) { Group = group; }
        public NavBarGroup Group { get; internal set; }
        public ASPxNavBar NavBar { get { return Group == null ? null : Group.NavBar; } }
        protected override Type GetKnownType() { return typeof(NavBarItem); }
        public NavBarItem this[int index] { get { return (NavBarItem)GetItem(index); } set { RemoveAt(index); Insert(index, value); } }
        protected NavBarItem AddInternal(NavBarItem item) { Add(item); return item; }
        public NavBarItem Add() { return AddInternal(new NavBarItem()); }
        public NavBarItem Add(string text) { return AddInternal(new NavBarItem(text)); }
        public NavBarItem Add(string text, string name) { return AddInternal(new NavBarItem(text, name)); }
        public NavBarItem Add(string text, string name, string imageUrl) { return AddInternal(new NavBarItem(text, name, imageUrl)); }
        public NavBarItem Add(string text, string name, string imageUrl, string navigateUrl) { return AddInternal(new NavBarItem(text, name, imageUrl, navigateUrl)); }
        public NavBarItem Add(string text, string name, string imageUrl, string navigateUrl, string target) { return AddInternal(new NavBarItem(text, name, imageUrl, navigateUrl, target)); }
        /// <summary>The item at the index, or null for an index out of range (e.g. -1 for "not found").</summary>
        protected NavBarItem FindByIndex(int index) { return index >= 0 && index < Count ? this[index] : null; }
        protected int IndexOfName(string name) { return IndexOf<NavBarItem>(item => item.Name == name); }
        protected int IndexOfText(string text) { return IndexOf<NavBarItem>(item => item.Text == text); }
        public NavBarItem FindByName(string name) { return FindByIndex(IndexOfName(name)); }
        public NavBarItem FindByText(string text) { return FindByIndex(IndexOfText(text)); }
        IEnumerable<T> Items<T>() where T : NavBarItem { foreach(CollectionItem item in InnerList) if(item is T) yield return (T)item; }
        IEnumerator<NavBarItem> IEnumerable<NavBarItem>.GetEnumerator() { return Items<NavBarItem>().GetEnumerator(); }
        public void AddRange<T>(IEnumerable<T> items) where T : NavBarItem { if(items != null) foreach(T item in items.ToList()) Add(item); }
        public int IndexOf<T>(Predicate<T> match) where T : NavBarItem { for(int i = 0; i < Count; i++) { T item = GetItem(i) as T; if(item != null && match(item)) return i; } return -1; }
        public T Find<T>(Predicate<T> match) where T : NavBarItem { return Items<T>().FirstOrDefault(item => match(item)); }
        public IEnumerable<T> FindAll<T>(Predicate<T> match) where T : NavBarItem { return Items<T>().Where(item => match(item)).ToList(); }
        public void RemoveAll<T>(Predicate<T> match) where T : NavBarItem { foreach(T item in FindAll(match)) Remove(item); }
        public void ForEach<T>(Action<T> action) where T : NavBarItem { foreach(T item in Items<T>().ToList()) action(item); }
        public List<TOutput> ConvertAll<TOutput, T>(Converter<T, TOutput> converter) where T : NavBarItem { return Items<T>().Select(item => converter(item)).ToList(); }
        public int GetVisibleItemCount() { return Items<NavBarItem>().Count(item => item.Visible); }
        public NavBarItem GetVisibleItem(int index) { return Items<NavBarItem>().Where(item => item.Visible).ElementAtOrDefault(index); }
    }

    /// <summary>All items of a navigation bar, group after group (read-only: items are added to their group).</summary>
    public partial class NavBarItems : IEnumerable<NavBarItem> {
        public NavBarItems() { }
        public NavBarItems(ASPxNavBar navBar) { NavBar = navBar; }
        public ASPxNavBar NavBar { get; internal set; }
        IEnumerable<NavBarItem> All() {
            if(NavBar == null) yield break;
            foreach(NavBarGroup group in NavBar.Groups)
                foreach(NavBarItem item in group.Items) yield return item;
        }
        public int Count { get { return All().Count(); } }
        public NavBarItem this[int index] { get { return All().ElementAt(index); } }
        public NavBarItem FindByName(string name) { return All().FirstOrDefault(item => item.Name == name); }
        public NavBarItem FindByText(string text) { return All().FirstOrDefault(item => item.Text == text); }
        public IEnumerator<NavBarItem> GetEnumerator() { return All().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>The data fields a navigation bar's groups are bound to (each name left empty stands for the field of the property's own name).</summary>
    public partial class NavBarGroupDataFields : PropertiesBase {
        public NavBarGroupDataFields() { }
        public NavBarGroupDataFields(ASPxNavBar navBar) : base(navBar) { NavBar = navBar; }
        public ASPxNavBar NavBar { get; internal set; }
        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string NameField { get { return GetStringProperty("NameField", string.Empty); } set { SetStringProperty("NameField", string.Empty, value); } }
        public string NavigateUrlField { get { return GetStringProperty("NavigateUrlField", string.Empty); } set { SetStringProperty("NavigateUrlField", string.Empty, value); } }
        public string HeaderImageUrlField { get { return GetStringProperty("HeaderImageUrlField", string.Empty); } set { SetStringProperty("HeaderImageUrlField", string.Empty, value); } }
    }
    /// <summary>The data fields a navigation bar's items are bound to (each name left empty stands for the field of the property's own name).</summary>
    public partial class NavBarItemDataFields : PropertiesBase {
        public NavBarItemDataFields() { }
        public NavBarItemDataFields(ASPxNavBar navBar) : base(navBar) { NavBar = navBar; }
        public ASPxNavBar NavBar { get; internal set; }
        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string NameField { get { return GetStringProperty("NameField", string.Empty); } set { SetStringProperty("NameField", string.Empty, value); } }
        public string NavigateUrlField { get { return GetStringProperty("NavigateUrlField", string.Empty); } set { SetStringProperty("NavigateUrlField", string.Empty, value); } }
        public string ImageUrlField { get { return GetStringProperty("ImageUrlField", string.Empty); } set { SetStringProperty("ImageUrlField", string.Empty, value); } }
    }

    public partial class NavBarGroupEventArgs {
        public NavBarGroupEventArgs(NavBarGroup group) { Group = group; }
        public NavBarGroup Group { get; private set; }
    }
    public partial class NavBarGroupCancelEventArgs {
        public NavBarGroupCancelEventArgs(NavBarGroup group) : base(group) { }
        public bool Cancel { get; set; }
    }
    /// <summary>A command raised by a control in a group's template: the group, the control and the command.</summary>
    public partial class NavBarGroupCommandEventArgs {
        public NavBarGroupCommandEventArgs(NavBarGroup group, object commandSource, CommandEventArgs originalArgs) : base(group) {
            CommandSource = commandSource;
            CommandName = originalArgs == null ? string.Empty : originalArgs.CommandName;
            CommandArgument = originalArgs == null ? null : originalArgs.CommandArgument;
        }
        public object CommandSource { get; private set; }
        public string CommandName { get; private set; }
        public object CommandArgument { get; private set; }
    }
    public partial class NavBarItemEventArgs {
        public NavBarItemEventArgs(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; private set; }
    }
    /// <summary>A command raised by a control in an item's template: the item, the control and the command.</summary>
    public partial class NavBarItemCommandEventArgs {
        public NavBarItemCommandEventArgs(NavBarItem item, object commandSource, CommandEventArgs originalArgs) : base(item) {
            CommandSource = commandSource;
            CommandName = originalArgs == null ? string.Empty : originalArgs.CommandName;
            CommandArgument = originalArgs == null ? null : originalArgs.CommandArgument;
        }
        public object CommandSource { get; private set; }
        public string CommandName { get; private set; }
        public object CommandArgument { get; private set; }
    }

    /// <summary>A navigation bar: groups of items with expandable headers, the active group and the selected item, binding of groups
    /// (and their items) to hierarchical data, and the group and item events.</summary>
    public partial class ASPxNavBar {
        protected static readonly object EventItemClick = new object(), EventExpandedChanged = new object(), EventExpandedChanging = new object(),
            EventHeaderClick = new object(), EventGroupCommand = new object(), EventItemCommand = new object(), EventItemDataBound = new object(), EventGroupDataBound = new object();
        NavBarGroupCollection groups;
        NavBarItems items;
        NavBarGroupDataFields groupDataFields;
        NavBarItemDataFields itemDataFields;
        NavBarItem selectedItem;
        Paddings paddings;
        readonly NavBarItemStyle itemStyle = new NavBarItemStyle();
        readonly NavBarGroupContentStyle groupContentStyle = new NavBarGroupContentStyle();
        readonly NavBarGroupHeaderStyle groupHeaderStyle = new NavBarGroupHeaderStyle(), groupHeaderStyleCollapsed = new NavBarGroupHeaderStyle();
        readonly LinkStyle linkStyle = new LinkStyle();
        readonly ImageProperties collapseImage = new ImageProperties(), expandImage = new ImageProperties();
        readonly ImageProperties groupHeaderImage = new ImageProperties(), groupHeaderImageCollapsed = new ImageProperties();
        readonly ItemImageProperties itemImage = new ItemImageProperties();
        SettingsLoadingPanel settingsLoadingPanel;

        public NavBarGroupCollection Groups {
            get {
                if(groups == null) {
                    groups = CreateGroupsCollection();
                    if(groups.NavBar == null) groups.NavBar = this;
                }
                return groups;
            }
        }
        public NavBarItems Items {
            get {
                if(items == null) {
                    items = CreateNavBarItems();
                    if(items.NavBar == null) items.NavBar = this;
                }
                return items;
            }
        }
        /// <summary>The expanded group when only one group may be expanded at a time (AutoCollapse); setting it expands that group alone.</summary>
        public NavBarGroup ActiveGroup {
            get { return Groups.Find<NavBarGroup>(group => group.Expanded); }
            set { foreach(NavBarGroup group in Groups) group.Expanded = group == value; }
        }
        public NavBarItem SelectedItem { get { return selectedItem; } set { selectedItem = value; } }
        public NavBarGroupDataFields GroupDataFields {
            get {
                if(groupDataFields == null) {
                    groupDataFields = CreateGroupDataFields();
                    if(groupDataFields.NavBar == null) groupDataFields.NavBar = this;
                }
                return groupDataFields;
            }
        }
        public NavBarItemDataFields ItemDataFields {
            get {
                if(itemDataFields == null) {
                    itemDataFields = GreateItemDataFields() ?? new NavBarItemDataFields(this);
                    if(itemDataFields.NavBar == null) itemDataFields.NavBar = this;
                }
                return itemDataFields;
            }
        }
        public bool AutoCollapse { get { return GetBoolProperty("AutoCollapse", false); } set { SetBoolProperty("AutoCollapse", false, value); } }
        public bool ShowGroupHeaders { get { return GetBoolProperty("ShowGroupHeaders", true); } set { SetBoolProperty("ShowGroupHeaders", true, value); } }
        public bool AllowSelectItem { get { return GetBoolProperty("AllowSelectItem", false); } set { SetBoolProperty("AllowSelectItem", false, value); } }
        public bool EnableCallBacks { get { return GetBoolProperty("EnableCallBacks", false); } set { SetBoolProperty("EnableCallBacks", false, value); } }
        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public bool EnableHotTrack { get { return GetBoolProperty("EnableHotTrack", true); } set { SetBoolProperty("EnableHotTrack", true, value); } }
        public ItemLinkMode ItemLinkMode { get { return (ItemLinkMode)GetEnumProperty("ItemLinkMode", ItemLinkMode.ContentBounds); } set { SetEnumProperty("ItemLinkMode", ItemLinkMode.ContentBounds, value); } }
        public DefaultBoolean RightToLeft { get { return RightToLeftInternal; } set { RightToLeftInternal = value; } }
        public Unit GroupSpacing { get { return (Unit)GetObjectProperty("GroupSpacing", Unit.Empty); } set { SetObjectProperty("GroupSpacing", Unit.Empty, value); } }
        public string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
        public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        public Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public NavBarItemStyle ItemStyle { get { return itemStyle; } }
        public NavBarGroupContentStyle GroupContentStyle { get { return groupContentStyle; } }
        public NavBarGroupHeaderStyle GroupHeaderStyle { get { return groupHeaderStyle; } }
        public NavBarGroupHeaderStyle GroupHeaderStyleCollapsed { get { return groupHeaderStyleCollapsed; } }
        public LinkStyle LinkStyle { get { return linkStyle; } }
        public ImageProperties CollapseImage { get { return collapseImage; } }
        public ImageProperties ExpandImage { get { return expandImage; } }
        public ImageProperties GroupHeaderImage { get { return groupHeaderImage; } }
        public ImageProperties GroupHeaderImageCollapsed { get { return groupHeaderImageCollapsed; } }
        public ItemImageProperties ItemImage { get { return itemImage; } }
        public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }

        /// <summary>Whether the control takes input: it and its parents are enabled.</summary>
        public new bool IsEnabled() { return base.IsEnabled(); }
        protected internal override bool IsCallBacksEnabled() { return EnableCallBacks; }
        /// <summary>Whether the navigation bar's client script runs (not while designing).</summary>
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
        /// <summary>The script that keeps the client state (expanded groups, selected item) between requests, when the control wants it.</summary>
        protected void RegisterStateIncludeScripts() {
            if(IsStateIncludeScriptEnabled()) RegisterIncludeScript(typeof(ASPxWebControl), "DevExpress.Web.Scripts.StateController.js");
        }

        /// <summary>A click on the item as the server gets it: it becomes selected when the bar allows it, and the click event tells of it.</summary>
        public void RaiseItemClick(NavBarItem item) {
            if(AllowSelectItem) SelectedItem = item;
            OnItemClick(new NavBarItemEventArgs(item));
        }
        /// <summary>A click on the group's header: unless a HeaderClick or ExpandedChanging handler cancels, the group is expanded or
        /// collapsed (with AutoCollapse the other groups collapse); returns whether it changed.</summary>
        public bool RaiseHeaderClick(NavBarGroup group) {
            NavBarGroupCancelEventArgs args = new NavBarGroupCancelEventArgs(group);
            OnHeaderClick(ref args);
            if(args.Cancel) return false;
            return ChangeExpanded(group, !group.Expanded);
        }
        /// <summary>Expands or collapses the group unless the ExpandedChanging handler cancels; returns whether it changed.</summary>
        public bool ChangeExpanded(NavBarGroup group, bool expanded) {
            if(group == null || group.Expanded == expanded) return false;
            NavBarGroupCancelEventArgs args = new NavBarGroupCancelEventArgs(group);
            OnExpandedChanging(ref args);
            if(args.Cancel) return false;
            if(expanded && AutoCollapse) foreach(NavBarGroup other in Groups) if(other != group) other.Expanded = false;
            group.Expanded = expanded;
            OnExpandedChanged(new NavBarGroupEventArgs(group));
            return true;
        }
        public void RaiseGroupCommand(NavBarGroup group, object commandSource, CommandEventArgs args) { OnGroupCommand(new NavBarGroupCommandEventArgs(group, commandSource, args)); }
        public void RaiseItemCommand(NavBarItem item, object commandSource, CommandEventArgs args) { OnItemCommand(new NavBarItemCommandEventArgs(item, commandSource, args)); }

        /// <summary>The data helper selects the rows of the navigation bar's own DataSource (or DataSourceID, DataMember).</summary>
        protected override DevExpress.XtraScheduler.DataHelperBase CreateDataHelper(string name) { return new OwnerDataSourceHelper(this, name); }
        /// <summary>Makes the groups again, one per data item; a hierarchical item's children become the group's items.</summary>
        protected internal override void PerformDataBinding(string dataHelperName, IEnumerable data) {
            if(data == null) return;
            GroupDataFields.SpecifyDataFields();
            ItemDataFields.SpecifyDataFields();
            Groups.Clear();
            foreach(object groupObject in data) {
                NavBarGroup group = CreateNavBarGroup();
                Groups.Add(group);
                BindGroup(group, groupObject);
                DataBindGroupProperties(group, groupObject);
                IEnumerable itemObjects = DataUtils.GetChildDataItems(groupObject);
                if(itemObjects != null) {
                    foreach(object itemObject in itemObjects) {
                        NavBarItem item = CreateNavBarItem();
                        group.Items.Add(item);
                        BindItem(item, itemObject);
                        DataBindItemProperties(item, itemObject);
                        OnItemDataBound(new NavBarItemEventArgs(item));
                    }
                }
                OnGroupDataBound(new NavBarGroupEventArgs(group));
            }
        }
        /// <summary>The group's common values: a site map node's title, key and url, or the fields the group data fields name.</summary>
        void BindGroup(NavBarGroup group, object groupObject) {
            group.DataItem = groupObject;
            SiteMapNode siteMapNode = groupObject as SiteMapNode;
            if(siteMapNode != null) { group.Text = siteMapNode.Title; group.Name = siteMapNode.Key; group.NavigateUrl = siteMapNode.Url; group.ToolTip = siteMapNode.Description; return; }
            NavBarGroupDataFields fields = GroupDataFields;
            group.Text = Convert.ToString(groupObject, CultureInfo.CurrentCulture);
            DataUtils.GetFieldValue<string>(groupObject, FieldName(fields.TextField, "Text"), false, DesignMode, value => group.Text = value);
            DataUtils.GetFieldValue<string>(groupObject, FieldName(fields.NameField, "Name"), false, DesignMode, value => group.Name = value);
            DataUtils.GetFieldValue<string>(groupObject, FieldName(fields.NavigateUrlField, "NavigateUrl"), false, DesignMode, value => group.NavigateUrl = value);
            DataUtils.GetFieldValue<string>(groupObject, FieldName(fields.HeaderImageUrlField, "HeaderImageUrl"), false, DesignMode, value => group.HeaderImage.Url = value);
        }
        /// <summary>The item's common values: a site map node's title, key and url, or the fields the item data fields name.</summary>
        void BindItem(NavBarItem item, object itemObject) {
            item.DataItem = itemObject;
            SiteMapNode siteMapNode = itemObject as SiteMapNode;
            if(siteMapNode != null) { item.Text = siteMapNode.Title; item.Name = siteMapNode.Key; item.NavigateUrl = siteMapNode.Url; item.ToolTip = siteMapNode.Description; return; }
            NavBarItemDataFields fields = ItemDataFields;
            item.Text = Convert.ToString(itemObject, CultureInfo.CurrentCulture);
            DataUtils.GetFieldValue<string>(itemObject, FieldName(fields.TextField, "Text"), false, DesignMode, value => item.Text = value);
            DataUtils.GetFieldValue<string>(itemObject, FieldName(fields.NameField, "Name"), false, DesignMode, value => item.Name = value);
            DataUtils.GetFieldValue<string>(itemObject, FieldName(fields.NavigateUrlField, "NavigateUrl"), false, DesignMode, value => item.NavigateUrl = value);
            DataUtils.GetFieldValue<string>(itemObject, FieldName(fields.ImageUrlField, "ImageUrl"), false, DesignMode, value => item.Image.Url = value);
        }
        static string FieldName(string field, string defaultField) { return string.IsNullOrEmpty(field) ? defaultField : field; }

        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> objects = new List<IStateManager>(base.GetStateManagedObjects()) { Groups, GroupDataFields, ItemDataFields };
            return objects.ToArray();
        }
    }
}
