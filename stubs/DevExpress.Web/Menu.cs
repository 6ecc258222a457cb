// Stand-in for the web controls' menu (menu items in a tree, the menu and popup-menu bases with their looks, data binding of items,
// item events) and the menu-item contracts of the scheduler's menus, that fragment 053's Bootstrap menu, popup menu and toolbar
// derive from and fragment 004's scheduler menus use (written from those callers; MenuItem and ASPxPopupMenu came here from
// ListEditAndPopup.cs so that one declaration serves both).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>Which part of an item is its link.</summary>
    public enum ItemLinkMode { ContentBounds, TextOnly, TextAndImage }
    /// <summary>Where separators are drawn between items of their own accord.</summary>
    public enum AutoSeparatorMode { None, All, RootOnly }
    public enum BorderBetweenItemAndSubMenuMode { ShowAll, HideAll, HideRootOnly }
    public class MenuStyle : AppearanceStyle { }
    public class MenuItemStyle : AppearanceStyle { }
    public class MenuScrollButtonStyle : AppearanceStyle { }
    /// <summary>The styles of a menu's parts.</summary>
    public class MenuStyles : StylesBase {
        public MenuStyles(ISkinOwner owner) : base(owner) { }
        public MenuStyle Style { get; } = new MenuStyle();
        public MenuItemStyle Item { get; } = new MenuItemStyle();
        public MenuStyle SubMenu { get; } = new MenuStyle();
        public MenuItemStyle SubMenuItem { get; } = new MenuItemStyle();
    }

    /// <summary>An item of a menu: its text, link, image and look, and the items of its submenu.</summary>
    public partial class MenuItem : CollectionItem {
        MenuItemCollection items;
        ASPxMenuBase menu;
        readonly MenuItemImageProperties image = new MenuItemImageProperties();
        readonly MenuItemImageProperties subMenuItemImage = new MenuItemImageProperties();
        readonly ItemImageProperties popOutImage = new ItemImageProperties();
        readonly ItemImageProperties subMenuPopOutImage = new ItemImageProperties();
        readonly MenuScrollButtonImageProperties scrollUpButtonImage = new MenuScrollButtonImageProperties();
        readonly MenuScrollButtonImageProperties scrollDownButtonImage = new MenuScrollButtonImageProperties();
        readonly MenuItemStyle itemStyle = new MenuItemStyle();
        readonly MenuItemStyle subMenuItemStyle = new MenuItemStyle();
        readonly MenuStyle subMenuStyle = new MenuStyle();
        readonly MenuScrollButtonStyle scrollButtonStyle = new MenuScrollButtonStyle();
        public MenuItem() { }
        public MenuItem(string text) : this(text, string.Empty) { }
        public MenuItem(string text, string name) : this(text, name, string.Empty) { }
        public MenuItem(string text, string name, string imageUrl) : this(text, name, imageUrl, string.Empty) { }
        public MenuItem(string text, string name, string imageUrl, string navigateUrl) : this(text, name, imageUrl, navigateUrl, string.Empty) { }
        public MenuItem(string text, string name, string imageUrl, string navigateUrl, string target) {
            Text = text; Name = name; NavigateUrl = navigateUrl; Target = target;
            if(!string.IsNullOrEmpty(imageUrl)) image.Url = imageUrl;
        }
        /// <summary>The root item of a menu (it holds the menu's top-level items).</summary>
        protected internal MenuItem(ASPxMenuBase menuControl) { menu = menuControl; }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public string GroupName { get { return GetStringProperty("GroupName", string.Empty); } set { SetStringProperty("GroupName", string.Empty, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool ClientEnabled { get { return GetBoolProperty("ClientEnabled", true); } set { SetBoolProperty("ClientEnabled", true, value); } }
        public bool BeginGroup { get { return GetBoolProperty("BeginGroup", false); } set { SetBoolProperty("BeginGroup", false, value); } }
        public bool Checked { get { return GetBoolProperty("Checked", false); } set { SetBoolProperty("Checked", false, value); } }
        public bool Selected {
            get { return Menu != null && Menu.SelectedItem == this; }
            set { if(Menu != null) Menu.SelectedItem = value ? this : (Menu.SelectedItem == this ? null : Menu.SelectedItem); }
        }
        public int AdaptivePriority { get { return GetIntProperty("AdaptivePriority", 0); } set { SetIntProperty("AdaptivePriority", 0, value); } }
        public string AdaptiveText { get { return GetStringProperty("AdaptiveText", string.Empty); } set { SetStringProperty("AdaptiveText", string.Empty, value); } }
        /// <summary>Whether the item's submenu opens only from its drop-down button (the item itself stays a link).</summary>
        public bool DropDownMode { get { return GetBoolProperty("DropDownMode", false); } set { SetBoolProperty("DropDownMode", false, value); } }
        public bool EnableScrolling { get { return GetBoolProperty("EnableScrolling", false); } set { SetBoolProperty("EnableScrolling", false, value); } }
        public MenuItemImageProperties Image { get { return image; } }
        public MenuItemImageProperties SubMenuItemImage { get { return subMenuItemImage; } }
        public ItemImageProperties PopOutImage { get { return popOutImage; } }
        public ItemImageProperties SubMenuPopOutImage { get { return subMenuPopOutImage; } }
        public MenuScrollButtonImageProperties ScrollUpButtonImage { get { return scrollUpButtonImage; } }
        public MenuScrollButtonImageProperties ScrollDownButtonImage { get { return scrollDownButtonImage; } }
        public MenuItemStyle ItemStyle { get { return itemStyle; } }
        public MenuItemStyle SubMenuItemStyle { get { return subMenuItemStyle; } }
        public MenuStyle SubMenuStyle { get { return subMenuStyle; } }
        public MenuScrollButtonStyle ScrollButtonStyle { get { return scrollButtonStyle; } }
        public ITemplate Template { get; set; }
        public ITemplate TextTemplate { get; set; }
        public ITemplate SubMenuTemplate { get; set; }
        /// <summary>The data item the item was made from (while the menu binds its data).</summary>
        public object DataItem { get; set; }
        public MenuItemCollection Items { get { return items ?? (items = CreateItemsCollection()); } }
        protected virtual MenuItemCollection CreateItemsCollection() { return new MenuItemCollection(this); }
        /// <summary>The item whose submenu holds this one (the root item for a top-level item; null for the root).</summary>
        public MenuItem Parent { get { MenuItemCollection owner = Collection as MenuItemCollection; return owner == null ? null : owner.MenuItem; } }
        /// <summary>The menu the item is in (through its parents up to the root).</summary>
        public ASPxMenuBase Menu { get { return menu ?? (Parent == null ? null : Parent.Menu); } }
        public bool IsRootItem { get { return menu != null && Collection == null; } }
        public int Depth { get { return Parent == null || Parent.IsRootItem ? 0 : Parent.Depth + 1; } }
        /// <summary>The item's indexes from the top level down, joined by 'i' (e.g. "0i2").</summary>
        public string IndexPath { get { return Parent == null || Parent.IsRootItem ? Index.ToString(System.Globalization.CultureInfo.InvariantCulture) : Parent.IndexPath + "i" + Index.ToString(System.Globalization.CultureInfo.InvariantCulture); } }
        public bool HasChildren { get { return items != null && items.Count > 0; } }
        public bool HasVisibleChildren { get { return items != null && items.GetVisibleItemCount() > 0; } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            MenuItem item = source as MenuItem;
            if(item == null) return;
            Text = item.Text; Name = item.Name; NavigateUrl = item.NavigateUrl; Target = item.Target; ToolTip = item.ToolTip; GroupName = item.GroupName;
            Visible = item.Visible; ClientVisible = item.ClientVisible; Enabled = item.Enabled; ClientEnabled = item.ClientEnabled;
            BeginGroup = item.BeginGroup; Checked = item.Checked; AdaptivePriority = item.AdaptivePriority; AdaptiveText = item.AdaptiveText;
            DropDownMode = item.DropDownMode; EnableScrolling = item.EnableScrolling;
            Image.Assign(item.Image); SubMenuItemImage.Assign(item.SubMenuItemImage); PopOutImage.Assign(item.PopOutImage); SubMenuPopOutImage.Assign(item.SubMenuPopOutImage);
            ItemStyle.CopyFrom(item.ItemStyle); SubMenuItemStyle.CopyFrom(item.SubMenuItemStyle); SubMenuStyle.CopyFrom(item.SubMenuStyle);
            Template = item.Template; TextTemplate = item.TextTemplate; SubMenuTemplate = item.SubMenuTemplate;
            if(item.items != null) Items.Assign(item.items);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> objects = new List<IStateManager> { Image, SubMenuItemImage, PopOutImage, SubMenuPopOutImage, ScrollUpButtonImage, ScrollDownButtonImage };
            if(items != null) objects.Add(items);
            return objects.ToArray();
        }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }

    /// <summary>The items of a submenu (or of a menu's root item).</summary>
    public class MenuItemCollection : Collection, IEnumerable<MenuItem> {
        public MenuItemCollection() { }
        public MenuItemCollection(MenuItem menuItem) { MenuItem = menuItem; }
        /// <summary>The item whose submenu these are.</summary>
        public MenuItem MenuItem { get; private set; }
        /// <summary>The menu the items are in (null while the owner item is in none).</summary>
        public ASPxMenuBase Menu { get { return MenuItem == null ? null : MenuItem.Menu; } }
        protected override Type GetKnownType() { return typeof(MenuItem); }
        /// <summary>The item at the index; setting one puts it in place of the item there.</summary>
        public MenuItem this[int index] {
            get { return (MenuItem)GetItem(index); }
            set { RemoveAt(index); Insert(index, value); }
        }
        protected MenuItem AddInternal(MenuItem item) { Add(item); return item; }
        public MenuItem Add() { return AddInternal((MenuItem)CreateItem(GetKnownType())); }
        public MenuItem Add(string text) { return Add(text, string.Empty); }
        public MenuItem Add(string text, string name) { return Add(text, name, string.Empty); }
        public MenuItem Add(string text, string name, string imageUrl) { return Add(text, name, imageUrl, string.Empty); }
        public MenuItem Add(string text, string name, string imageUrl, string navigateUrl) { return Add(text, name, imageUrl, navigateUrl, string.Empty); }
        public MenuItem Add(string text, string name, string imageUrl, string navigateUrl, string target) { return AddInternal(new MenuItem(text, name, imageUrl, navigateUrl, target)); }
        IEnumerable<T> Items<T>() where T : MenuItem { foreach(CollectionItem item in InnerList) if(item is T) yield return (T)item; }
        IEnumerator<MenuItem> IEnumerable<MenuItem>.GetEnumerator() { return Items<MenuItem>().GetEnumerator(); }
        public void AddRange<T>(IEnumerable<T> items) where T : MenuItem { foreach(T item in items) Add(item); }
        public int IndexOf<T>(Predicate<T> match) where T : MenuItem { for(int i = 0; i < Count; i++) { T item = GetItem(i) as T; if(item != null && match(item)) return i; } return -1; }
        public T Find<T>(Predicate<T> match) where T : MenuItem { return Items<T>().FirstOrDefault(item => match(item)); }
        public IEnumerable<T> FindAll<T>(Predicate<T> match) where T : MenuItem { return Items<T>().Where(item => match(item)).ToList(); }
        public void RemoveAll<T>(Predicate<T> match) where T : MenuItem { foreach(T item in FindAll(match)) Remove(item); }
        public void ForEach<T>(Action<T> action) where T : MenuItem { foreach(T item in Items<T>().ToList()) action(item); }
        public List<TOutput> ConvertAll<TOutput, T>(Converter<T, TOutput> converter) where T : MenuItem { return Items<T>().Select(item => converter(item)).ToList(); }
        /// <summary>The first item that matches, at any depth (depth-first).</summary>
        public T FindRecursive<T>(Predicate<T> match) where T : MenuItem {
            foreach(MenuItem item in this) {
                T typed = item as T;
                if(typed != null && match(typed)) return typed;
                T found = item.HasChildren ? item.Items.FindRecursive(match) : null;
                if(found != null) return found;
            }
            return null;
        }
        public IEnumerable<T> FindAllRecursive<T>(Predicate<T> match) where T : MenuItem {
            List<T> result = new List<T>();
            foreach(MenuItem item in this) {
                T typed = item as T;
                if(typed != null && match(typed)) result.Add(typed);
                if(item.HasChildren) result.AddRange(item.Items.FindAllRecursive(match));
            }
            return result;
        }
        public void RemoveAllRecursive<T>(Predicate<T> match) where T : MenuItem {
            RemoveAll(match);
            foreach(MenuItem item in this) if(item.HasChildren) item.Items.RemoveAllRecursive(match);
        }
        public MenuItem FindByName(string name) { return Find<MenuItem>(item => item.Name == name); }
        public MenuItem FindByText(string text) { return Find<MenuItem>(item => item.Text == text); }
        public int GetVisibleItemCount() { return Items<MenuItem>().Count(item => item.Visible); }
        /// <summary>The visible item at the index among the visible ones (null past the end).</summary>
        public MenuItem GetVisibleItem(int index) { return Items<MenuItem>().Where(item => item.Visible).ElementAtOrDefault(index); }
    }

    /// <summary>The container an item's template is instantiated in (its data item is the menu item).</summary>
    public class MenuItemTemplateContainer : TemplateContainerBase {
        public MenuItemTemplateContainer(MenuItem item) : base(item.Index, item) { Item = item; }
        public MenuItem Item { get; private set; }
    }
    /// <summary>The names of the data fields a menu binds its items to.</summary>
    public class MenuDataFields : PropertiesBase {
        public MenuDataFields() { }
        public string TextField { get; set; }
        public string NameField { get; set; }
        public string NavigateUrlField { get; set; }
        public string ImageUrlField { get; set; }
        public string ToolTipField { get; set; }
        public string NavigateUrlFormatString { get; set; } = "{0}";
        public string TextFormatString { get; set; } = "{0}";
    }

    /// <summary>The client script run on a menu's client events.</summary>
    public class MenuClientSideEvents : ClientSideEventsBase {
        public MenuClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        public string ItemClick { get { return GetEventHandler("ItemClick"); } set { SetEventHandler("ItemClick", value); } }
        public string PopUp { get { return GetEventHandler("PopUp"); } set { SetEventHandler("PopUp", value); } }
        public string CloseUp { get { return GetEventHandler("CloseUp"); } set { SetEventHandler("CloseUp", value); } }
        protected override void AddEventNames(List<string> names) { base.AddEventNames(names); names.AddRange(new[] { "ItemClick", "PopUp", "CloseUp" }); }
    }
    public class MenuItemEventArgs : EventArgs {
        public MenuItemEventArgs(MenuItem item) { Item = item; }
        public MenuItem Item { get; private set; }
    }
    public class MenuItemCommandEventArgs : CommandEventArgs {
        public MenuItemCommandEventArgs(MenuItem item, object commandSource, CommandEventArgs originalArgs) : base(originalArgs) { Item = item; CommandSource = commandSource; }
        public MenuItem Item { get; private set; }
        public object CommandSource { get; private set; }
    }
    public delegate void MenuItemEventHandler(object source, MenuItemEventArgs e);
    public delegate void MenuItemCommandEventHandler(object source, MenuItemCommandEventArgs e);

    /// <summary>The base of the menus: the root item with the tree of items, the selected item, how items look and are laid out, data binding
    /// of the items and the item events.</summary>
    public abstract partial class ASPxMenuBase : ASPxDataWebControl {
        protected static readonly object EventItemClick = new object(), EventItemCommand = new object(), EventItemDataBound = new object();
        MenuItem rootItem;
        Paddings paddings, separatorPaddings;
        readonly BackgroundImage separatorBackgroundImage = new BackgroundImage(), gutterBackgroundImage = new BackgroundImage();
        readonly MenuItemStyle itemStyle = new MenuItemStyle(), subMenuItemStyle = new MenuItemStyle();
        readonly MenuStyle subMenuStyle = new MenuStyle();
        readonly MenuScrollButtonStyle scrollButtonStyle = new MenuScrollButtonStyle();
        readonly LinkStyle linkStyle = new LinkStyle();
        readonly LoadingPanelStyle loadingPanelStyle = new LoadingPanelStyle();
        readonly ImageProperties loadingPanelImage = new ImageProperties();
        readonly ItemImageProperties horizontalPopOutImage = new ItemImageProperties(), verticalPopOutImage = new ItemImageProperties(), verticalPopOutRtlImage = new ItemImageProperties();
        readonly MenuScrollButtonImageProperties scrollUpButtonImage = new MenuScrollButtonImageProperties(), scrollDownButtonImage = new MenuScrollButtonImageProperties();
        readonly MenuItemImageProperties itemImage = new MenuItemImageProperties(), subMenuItemImage = new MenuItemImageProperties();
        protected ASPxMenuBase() { }
        /// <summary>The invisible item whose items are the menu's top-level items.</summary>
        public MenuItem RootItem { get { return rootItem ?? (rootItem = CreateRootItem()); } }
        protected virtual MenuItem CreateRootItem() { return new MenuItem(this); }
        public MenuItemCollection Items { get { return RootItem.Items; } }
        public MenuItem SelectedItem { get { return SelectedItemInternal; } set { SetSelectedItemInternal(value); } }
        /// <summary>The selected item (kept as its index path).</summary>
        protected MenuItem SelectedItemInternal { get { string path = GetStringProperty("SelectedItemIndexPath", string.Empty); return string.IsNullOrEmpty(path) ? null : FindItemByIndexPath(path); } }
        protected void SetSelectedItemInternal(MenuItem item) { SetStringProperty("SelectedItemIndexPath", string.Empty, item == null ? string.Empty : item.IndexPath); }
        /// <summary>How the main menu lays out its top-level items.</summary>
        public Orientation Orientation { get { return (Orientation)GetEnumProperty("Orientation", Orientation.Horizontal); } set { SetEnumProperty("Orientation", Orientation.Horizontal, value); } }
        /// <summary>Whether items with a submenu show the pop-out image (Default: as the menu's look says, shown).</summary>
        public DefaultBoolean ShowPopOutImages { get { return (DefaultBoolean)GetObjectProperty("ShowPopOutImages", DefaultBoolean.Default); } set { SetObjectProperty("ShowPopOutImages", DefaultBoolean.Default, value); } }
        /// <summary>The item at the index path (e.g. "0i2"), or null.</summary>
        public MenuItem FindItemByIndexPath(string indexPath) {
            MenuItem item = RootItem;
            foreach(string step in indexPath.Split('i')) {
                int index;
                if(!int.TryParse(step, out index) || index < 0 || !item.HasChildren || index >= item.Items.Count) return null;
                item = item.Items[index];
            }
            return item;
        }
        public MenuItem FindItemByName(string name) { return Items.FindRecursive<MenuItem>(item => item.Name == name); }
        public bool ItemAutoWidth { get { return GetBoolProperty("ItemAutoWidth", true); } set { SetBoolProperty("ItemAutoWidth", true, value); } }
        public ItemLinkMode ItemLinkMode { get { return (ItemLinkMode)GetEnumProperty("ItemLinkMode", ItemLinkMode.ContentBounds); } set { SetEnumProperty("ItemLinkMode", ItemLinkMode.ContentBounds, value); } }
        public bool EnableHotTrack { get { return GetBoolProperty("EnableHotTrack", true); } set { SetBoolProperty("EnableHotTrack", true, value); } }
        public bool EnableAnimation { get { return GetBoolProperty("EnableAnimation", true); } set { SetBoolProperty("EnableAnimation", true, value); } }
        public bool EnableCallBacks { get { return GetBoolProperty("EnableCallBacks", false); } set { SetBoolProperty("EnableCallBacks", false, value); } }
        public bool EnableCallbackCompression { get { return GetBoolProperty("EnableCallbackCompression", true); } set { SetBoolProperty("EnableCallbackCompression", true, value); } }
        public bool AllowSelectItem { get { return GetBoolProperty("AllowSelectItem", false); } set { SetBoolProperty("AllowSelectItem", false, value); } }
        public bool AllowCheckItems { get { return GetBoolProperty("AllowCheckItems", true); } set { SetBoolProperty("AllowCheckItems", true, value); } }
        public virtual AutoSeparatorMode AutoSeparators { get { return (AutoSeparatorMode)GetEnumProperty("AutoSeparators", AutoSeparatorMode.None); } set { SetEnumProperty("AutoSeparators", AutoSeparatorMode.None, value); } }
        public virtual bool ApplyItemStyleToTemplates { get { return GetBoolProperty("ApplyItemStyleToTemplates", false); } set { SetBoolProperty("ApplyItemStyleToTemplates", false, value); } }
        public virtual BorderBetweenItemAndSubMenuMode BorderBetweenItemAndSubMenu { get { return (BorderBetweenItemAndSubMenuMode)GetEnumProperty("BorderBetweenItemAndSubMenu", BorderBetweenItemAndSubMenuMode.ShowAll); } set { SetEnumProperty("BorderBetweenItemAndSubMenu", BorderBetweenItemAndSubMenuMode.ShowAll, value); } }
        public virtual bool ShowSubMenuShadow { get { return GetBoolProperty("ShowSubMenuShadow", true); } set { SetBoolProperty("ShowSubMenuShadow", true, value); } }
        public virtual DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        public virtual bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public virtual Unit ItemSpacing { get { return (Unit)GetObjectProperty("ItemSpacing", Unit.Empty); } set { SetObjectProperty("ItemSpacing", Unit.Empty, value); } }
        public virtual int Opacity { get { return GetIntProperty("Opacity", -1); } set { SetIntProperty("Opacity", -1, value); } }
        public virtual Paddings Paddings { get { return paddings ?? (paddings = new Paddings()); } }
        public virtual BackgroundImage SeparatorBackgroundImage { get { return separatorBackgroundImage; } }
        public virtual Color SeparatorColor { get { return (Color)GetObjectProperty("SeparatorColor", Color.Empty); } set { SetObjectProperty("SeparatorColor", Color.Empty, value); } }
        public virtual string SeparatorCssClass { get { return GetStringProperty("SeparatorCssClass", string.Empty); } set { SetStringProperty("SeparatorCssClass", string.Empty, value); } }
        public virtual Unit SeparatorHeight { get { return (Unit)GetObjectProperty("SeparatorHeight", Unit.Empty); } set { SetObjectProperty("SeparatorHeight", Unit.Empty, value); } }
        public virtual Unit SeparatorWidth { get { return (Unit)GetObjectProperty("SeparatorWidth", Unit.Empty); } set { SetObjectProperty("SeparatorWidth", Unit.Empty, value); } }
        public virtual Paddings SeparatorPaddings { get { return separatorPaddings ?? (separatorPaddings = new Paddings()); } }
        public virtual string GutterCssClass { get { return GetStringProperty("GutterCssClass", string.Empty); } set { SetStringProperty("GutterCssClass", string.Empty, value); } }
        public virtual Unit GutterWidth { get { return (Unit)GetObjectProperty("GutterWidth", Unit.Empty); } set { SetObjectProperty("GutterWidth", Unit.Empty, value); } }
        public virtual BackgroundImage GutterBackgroundImage { get { return gutterBackgroundImage; } }
        public virtual Unit TextIndent { get { return (Unit)GetObjectProperty("TextIndent", Unit.Empty); } set { SetObjectProperty("TextIndent", Unit.Empty, value); } }
        public new virtual LoadingPanelStyle LoadingPanelStyle { get { return loadingPanelStyle; } }
        public new virtual ImageProperties LoadingPanelImage { get { return loadingPanelImage; } }
        public virtual MenuItemStyle ItemStyle { get { return itemStyle; } }
        public virtual MenuItemStyle SubMenuItemStyle { get { return subMenuItemStyle; } }
        public virtual MenuStyle SubMenuStyle { get { return subMenuStyle; } }
        public virtual MenuScrollButtonStyle ScrollButtonStyle { get { return scrollButtonStyle; } }
        public virtual LinkStyle LinkStyle { get { return linkStyle; } }
        public virtual string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
        public virtual string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public virtual string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        public virtual ItemImageProperties HorizontalPopOutImage { get { return horizontalPopOutImage; } }
        public virtual ItemImageProperties VerticalPopOutImage { get { return verticalPopOutImage; } }
        public virtual ItemImageProperties VerticalPopOutRtlImage { get { return verticalPopOutRtlImage; } }
        public virtual MenuScrollButtonImageProperties ScrollUpButtonImage { get { return scrollUpButtonImage; } }
        public virtual MenuScrollButtonImageProperties ScrollDownButtonImage { get { return scrollDownButtonImage; } }
        public virtual MenuItemImageProperties ItemImage { get { return itemImage; } }
        public virtual MenuItemImageProperties SubMenuItemImage { get { return subMenuItemImage; } }
        public ITemplate ItemTemplate { get; set; }
        MenuClientSideEvents clientSideEvents;
        public MenuClientSideEvents ClientSideEvents { get { return clientSideEvents ?? (clientSideEvents = new MenuClientSideEvents(this)); } }
        /// <summary>Whether the menu scrolls its submenus when they do not fit.</summary>
        public bool EnableScrolling { get { return GetBoolProperty("EnableScrolling", false); } set { SetBoolProperty("EnableScrolling", false, value); } }
        SettingsLoadingPanel settingsLoadingPanel;
        public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
        /// <summary>The control that renders the items (made by the derived menu and added to the menu's controls).</summary>
        protected WebControl MenuControl { get; set; }
        /// <summary>Whether the menu's client script runs (not while designing).</summary>
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
        /// <summary>A data field name changed: the items are made again from the data on the next binding.</summary>
        protected void OnDataFieldChanged() { if(DataSource != null || !string.IsNullOrEmpty(DataSourceID)) ChildControlsCreated = false; }
        public ITemplate ItemTextTemplate { get; set; }

        /// <summary>How the items of an item's submenu are laid out: a main menu's top level in a row, submenus in a column.</summary>
        protected internal virtual Orientation GetOrientation(MenuItem item) { return IsMainMenu(item) ? Orientation : Orientation.Vertical; }
        protected internal virtual bool IsAutoWidthMode(MenuItem item) { return ItemAutoWidth; }
        /// <summary>Whether the menu shows its top level on the page (a popup menu shows it only when called).</summary>
        protected virtual bool HasMainMenu() { return true; }
        /// <summary>Whether the item's submenu is the menu's main (top-level, shown on the page) menu: the root item's, when the menu has one.</summary>
        public bool IsMainMenu(MenuItem item) { return HasMainMenu() && item != null && item.IsRootItem; }
        /// <summary>An item can be checked when the menu allows it and the item is in a group of checkable items.</summary>
        public bool CanItemCheck(MenuItem item) { return AllowCheckItems && item != null && !string.IsNullOrEmpty(item.GroupName); }
        public bool IsCurrentItem(MenuItem item) { return item != null && item == SelectedItem; }
        public bool IsCurrentItemParent(MenuItem item) {
            for(MenuItem selected = SelectedItem == null ? null : SelectedItem.Parent; selected != null; selected = selected.Parent) if(selected == item) return true;
            return false;
        }
        /// <summary>A separator goes before an item of the parent's submenu that begins a group, or before every item but the first when the
        /// menu draws them itself (all levels, or the top level only).</summary>
        public bool ShowItemSeparator(MenuItem parentItem, MenuItem item) {
            if(item == null || item.Index <= 0) return false;
            if(item.BeginGroup) return true;
            return AutoSeparators == AutoSeparatorMode.All || AutoSeparators == AutoSeparatorMode.RootOnly && parentItem != null && parentItem.IsRootItem;
        }
        public bool HasPopOutImage(MenuItem item) { return item != null && !item.IsRootItem && HasPopOutImageCore(item); }
        /// <summary>An item with a visible submenu shows the pop-out image unless the menu hides them.</summary>
        protected virtual bool HasPopOutImageCore(MenuItem item) { return item.HasVisibleChildren && ShowPopOutImages != DefaultBoolean.False; }
        /// <summary>Whether the item opens its submenu from a separate drop-down button.</summary>
        public bool IsDropDownMode(MenuItem item) { return item != null && item.DropDownMode; }
        public string GetItemText(MenuItem item) { return item == null ? string.Empty : item.Text; }
        public string GetItemTarget(MenuItem item) { return item == null ? string.Empty : item.Target; }
        public string GetItemNavigateUrl(MenuItem item) { return item == null ? string.Empty : ResolveClientUrl(item.NavigateUrl); }
        public string GetItemLinkToolTip(MenuItem item) { return item == null ? string.Empty : item.ToolTip; }
        public bool GetItemEnabled(MenuItem item) { return item != null && item.Enabled && IsEnabled(); }
        public ITemplate GetItemTemplate(MenuItem item) { return item != null && item.Template != null ? item.Template : ItemTemplate; }
        public ITemplate GetItemTextTemplate(MenuItem item) { return item != null && item.TextTemplate != null ? item.TextTemplate : ItemTextTemplate; }
        public string GetItemTemplateContainerID(MenuItem item) { return "ITC" + item.IndexPath; }
        public string GetItemTextTemplateContainerID(MenuItem item) { return "ITTC" + item.IndexPath; }
        public ITemplate GetMenuTemplate(MenuItem item) { return item == null ? null : item.SubMenuTemplate; }
        /// <summary>Whether a click on the item goes to the server (an item with its own link or submenu does not).</summary>
        protected virtual bool IsClickableItem(MenuItem item) { return item != null && string.IsNullOrEmpty(item.NavigateUrl) && !item.HasVisibleChildren; }
        protected virtual string GetAccessibilityMenuDescriptionText() { return "Menu"; }

        public event MenuItemEventHandler ItemClick { add { Events.AddHandler(EventItemClick, value); } remove { Events.RemoveHandler(EventItemClick, value); } }
        public event MenuItemCommandEventHandler ItemCommand { add { Events.AddHandler(EventItemCommand, value); } remove { Events.RemoveHandler(EventItemCommand, value); } }
        public event MenuItemEventHandler ItemDataBound { add { Events.AddHandler(EventItemDataBound, value); } remove { Events.RemoveHandler(EventItemDataBound, value); } }
        protected virtual void OnItemClick(MenuItemEventArgs e) { MenuItemEventHandler handler = Events[EventItemClick] as MenuItemEventHandler; if(handler != null) handler(this, e); }
        protected virtual void OnItemCommand(MenuItemCommandEventArgs e) { MenuItemCommandEventHandler handler = Events[EventItemCommand] as MenuItemCommandEventHandler; if(handler != null) handler(this, e); }
        protected virtual void OnItemDataBound(MenuItemEventArgs e) { MenuItemEventHandler handler = Events[EventItemDataBound] as MenuItemEventHandler; if(handler != null) handler(this, e); }
        /// <summary>A click on the item as the server gets it: the item becomes selected when the menu allows it, and the click event tells of it.</summary>
        public void RaiseItemClick(MenuItem item) {
            if(AllowSelectItem) SelectedItem = item;
            OnItemClick(new MenuItemEventArgs(item));
        }

        public string TextField { get { return GetStringProperty("TextField", string.Empty); } set { SetStringProperty("TextField", string.Empty, value); } }
        public string NameField { get { return GetStringProperty("NameField", string.Empty); } set { SetStringProperty("NameField", string.Empty, value); } }
        public string NavigateUrlField { get { return GetStringProperty("NavigateUrlField", string.Empty); } set { SetStringProperty("NavigateUrlField", string.Empty, value); } }
        public string ImageUrlField { get { return GetStringProperty("ImageUrlField", string.Empty); } set { SetStringProperty("ImageUrlField", string.Empty, value); } }
        public string ToolTipField { get { return GetStringProperty("ToolTipField", string.Empty); } set { SetStringProperty("ToolTipField", string.Empty, value); } }
        protected virtual MenuDataFields CreateMenuDataFields() { return new MenuDataFields(); }
        /// <summary>Takes the menu's field names into the data fields.</summary>
        protected virtual void AssignMenuDataFields(MenuDataFields dataFields) {
            dataFields.TextField = TextField; dataFields.NameField = NameField; dataFields.NavigateUrlField = NavigateUrlField;
            dataFields.ImageUrlField = ImageUrlField; dataFields.ToolTipField = ToolTipField;
        }
        protected virtual MenuItem CreateMenuItem() { return (MenuItem)Activator.CreateInstance(GetItemType()); }
        Type GetItemType() { MenuItem sample = RootItem; return sample.GetType() == typeof(MenuItem) ? typeof(MenuItem) : sample.GetType(); }
        /// <summary>Sets an item from its data item: a site map node gives its title and url, another item the fields named.</summary>
        protected virtual void DataBindItemProperties(MenuItem item, object itemObject, MenuDataFields dataFields) {
            item.DataItem = itemObject;
            SiteMapNode node = itemObject as SiteMapNode;
            if(node != null) { item.Text = node.Title; item.NavigateUrl = node.Url; item.ToolTip = node.Description; item.Name = node.Key; return; }
            item.Text = string.IsNullOrEmpty(dataFields.TextField) ? Convert.ToString(itemObject) : string.Format(dataFields.TextFormatString, DataBinder.Eval(itemObject, dataFields.TextField));
            if(!string.IsNullOrEmpty(dataFields.NameField)) item.Name = Convert.ToString(DataBinder.Eval(itemObject, dataFields.NameField));
            if(!string.IsNullOrEmpty(dataFields.NavigateUrlField)) item.NavigateUrl = string.Format(dataFields.NavigateUrlFormatString, DataBinder.Eval(itemObject, dataFields.NavigateUrlField));
            if(!string.IsNullOrEmpty(dataFields.ImageUrlField)) item.Image.Url = Convert.ToString(DataBinder.Eval(itemObject, dataFields.ImageUrlField));
            if(!string.IsNullOrEmpty(dataFields.ToolTipField)) item.ToolTip = Convert.ToString(DataBinder.Eval(itemObject, dataFields.ToolTipField));
        }
        /// <summary>Makes the top-level items again, one per data item (a site map node's child nodes become its submenu).</summary>
        protected internal override void PerformDataBinding(string dataHelperName, IEnumerable data) {
            if(data == null) return;
            MenuDataFields dataFields = CreateMenuDataFields();
            AssignMenuDataFields(dataFields);
            Items.Clear();
            BindItems(Items, data, dataFields);
        }
        void BindItems(MenuItemCollection items, IEnumerable data, MenuDataFields dataFields) {
            foreach(object dataItem in data) {
                MenuItem item = CreateMenuItem();
                DataBindItemProperties(item, dataItem, dataFields);
                items.Add(item);
                SiteMapNode node = dataItem as SiteMapNode;
                if(node != null && node.HasChildNodes) BindItems(item.Items, node.ChildNodes, dataFields);
                OnItemDataBound(new MenuItemEventArgs(item));
            }
        }
        protected override IStateManager[] GetStateManagedObjects() { return new IStateManager[] { RootItem }; }
    }
    /// <summary>A menu shown on the page: its top-level items in a row.</summary>
    public partial class ASPxMenu : ASPxMenuBase { }

    /// <summary>A menu that pops up for an element of the page (by its id) or when called; its items are shown in a column.</summary>
    public partial class ASPxPopupMenu : ASPxMenuBase {
        public ASPxPopupMenu() { }
        /// <summary>The id of the element the menu pops up for (several ids separated by ';').</summary>
        public string PopupElementID { get { return GetStringProperty("PopupElementID", string.Empty); } set { SetStringProperty("PopupElementID", string.Empty, value); } }
        /// <summary>Whether the menu, used as a submenu of another menu, begins a group there.</summary>
        public bool BeginGroup { get; set; }
        /// <summary>Where the menu opens next to its popup element.</summary>
        public PopupHorizontalAlign PopupHorizontalAlign { get { return (PopupHorizontalAlign)GetEnumProperty("PopupHorizontalAlign", PopupHorizontalAlign.NotSet); } set { SetEnumProperty("PopupHorizontalAlign", PopupHorizontalAlign.NotSet, value); } }
        public PopupVerticalAlign PopupVerticalAlign { get { return (PopupVerticalAlign)GetEnumProperty("PopupVerticalAlign", PopupVerticalAlign.NotSet); } set { SetEnumProperty("PopupVerticalAlign", PopupVerticalAlign.NotSet, value); } }
        protected override bool HasMainMenu() { return false; }
        protected virtual bool CanLoadPostDataOnLoad() { return true; }
        protected virtual void UpdateDesignViewControls(int view) { }
        /// <summary>Puts the ids of the popup elements into the client properties (as an array under the name).</summary>
        protected virtual void GetPopupElementIDListProperty(IDictionary properties, string propertyName, string ids) {
            if(string.IsNullOrEmpty(ids)) return;
            properties[propertyName] = ids.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries).Select(id => id.Trim()).ToArray();
        }
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            GetPopupElementIDListProperty(properties, "popupElementIDList", PopupElementID);
        }
    }
}

namespace DevExpress.XtraScheduler {
    /// <summary>Which of the scheduler's menus a menu is.</summary>
    public enum SchedulerMenuItemId { Custom, DefaultMenu, AppointmentMenu, ViewMenu }
}

namespace DevExpress.Utils.Menu {
    /// <summary>A menu item as menu-building code sees it (T names the menus).</summary>
    public interface IDXMenuItemBase<T> {
        bool BeginGroup { get; set; }
    }
    public interface IDXMenuCheckItem<T> : IDXMenuItemBase<T> {
        bool Checked { get; set; }
    }
    /// <summary>A menu that menu-building code fills: its id and the items (or submenus) added.</summary>
    public interface IDXPopupMenu<T> {
        T Id { get; set; }
        void AddItem(IDXMenuItemBase<T> item);
    }
}

namespace DevExpress.Web.Internal {
    public static partial class DataUtils {
        /// <summary>Reads the named property of the data item (when it has one and the name is set) and hands its value, converted, to the setter.</summary>
        public static void GetPropertyValue<T>(object dataItem, string propertyName, System.ComponentModel.PropertyDescriptorCollection properties, Action<T> setValue) {
            if(dataItem == null || string.IsNullOrEmpty(propertyName) || properties == null) return;
            System.ComponentModel.PropertyDescriptor property = properties.Find(propertyName, true);
            if(property == null) return;
            object value = property.GetValue(dataItem);
            if(value == null || value is DBNull) return;
            setValue(value is T ? (T)value : (T)Convert.ChangeType(value, typeof(T), System.Globalization.CultureInfo.InvariantCulture));
        }
    }
}
