// Stand-in for DevExpress.XtraNavBar: a side bar of collapsible groups whose item links raise LinkClicked when clicked.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraNavBar
{
    public enum NavPaneState { Expanded, Collapsed }
    public enum NavBarViewKind { Default, ExplorerBar, SideBar, NavigationPane }
    public enum NavBarGroupStyle { Default, LargeIconsText, SmallIconsText, LargeIconsList, SmallIconsList, ControlContainer }
    public enum NavBarImage { Default, Small, Large }
    [Flags] public enum NavBarDragDrop { None = 0, Default = 1, AllowDrag = 2, AllowDrop = 4, AllowOuterDrop = 8 }

    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);
    public delegate void NavBarGroupEventHandler(object sender, NavBarGroupEventArgs e);

    public partial class NavBarLinkEventArgs : EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; }
        public NavBarItemLink Link { get; private set; }
    }

    public partial class NavBarGroupEventArgs : EventArgs
    {
        public NavBarGroupEventArgs(NavBarGroup group) { Group = group; }
        public NavBarGroup Group { get; private set; }
    }

    public partial class NavElementImageOptions : ImageOptionsBase
    {
        public Image SmallImage { get => Image; set => Image = value; }
    }

    /// <summary>Shared part of nav-bar groups and items: caption, images, visibility.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public abstract partial class NavElement : Component
    {
        private string caption = "";
        private bool visible = true;
        internal event EventHandler Changed;
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public string Hint { get; set; } = "";
        /// <summary>
        /// Hint and SuperTip are stored but never shown in this stub, while DevExpress shows them
        /// as tooltips over the element.
        /// </summary>
        public SuperToolTip SuperTip { get; set; }
        public NavElementImageOptions ImageOptions { get; } = new NavElementImageOptions();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string Caption { get => caption; set { caption = value ?? ""; OnChanged(); } }
        public bool Visible { get => visible; set { visible = value; OnChanged(); } }
        public Image SmallImage { get => ImageOptions.SmallImage; set { ImageOptions.SmallImage = value; OnChanged(); } }
        public Image LargeImage { get => ImageOptions.LargeImage; set { ImageOptions.LargeImage = value; OnChanged(); } }
        public override string ToString() { return caption; }
    }

    /// <summary>A command of the nav bar; raises LinkClicked when one of its links is clicked.</summary>
    public partial class NavBarItem : NavElement
    {
        private bool enabled = true;
        public NavBarItem() { }
        public NavBarItem(string caption) { Caption = caption; }
        public event NavBarLinkEventHandler LinkClicked;
        public bool Enabled { get => enabled; set { enabled = value; OnChanged(); } }

        internal void RaiseLinkClicked(NavBarItemLink link)
        {
            if (!enabled) return;
            var e = new NavBarLinkEventArgs(link);
            LinkClicked?.Invoke(this, e);
            link.Group?.NavBar?.RaiseLinkClicked(e);
        }
    }

    public partial class NavBarSeparatorItem : NavBarItem { }

    /// <summary>A link of an item inside a group.</summary>
    public partial class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; private set; }
        public NavBarGroup Group { get; internal set; }
        public string Caption => Item.Caption;
        public bool Visible => Item.Visible;
        public bool Enabled => Item.Enabled;
        public NavBarControl NavBar => Group?.NavBar;
        public void PerformClick() { Item.RaiseLinkClicked(this); }
    }

    public partial class NavLinkCollection : CollectionBase
    {
        private readonly NavBarGroup group;
        internal NavLinkCollection(NavBarGroup group) { this.group = group; }
        internal event EventHandler Changed;
        internal event EventHandler ItemPropertyChanged;
        public NavBarItemLink this[int index] => (NavBarItemLink)List[index];
        public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item); List.Add(l); return l; }
        public int Add(NavBarItemLink link) { return List.Add(link); }
        public void AddRange(NavBarItemLink[] links) { foreach (var l in links) List.Add(l); }
        public void Remove(NavBarItemLink link) { List.Remove(link); }
        protected override void OnInsertComplete(int index, object value)
        {
            var l = (NavBarItemLink)value;
            l.Group = group;
            l.Item.Changed += ItemChanged;
            Changed?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnRemoveComplete(int index, object value)
        {
            ((NavBarItemLink)value).Item.Changed -= ItemChanged;
            Changed?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
        private void ItemChanged(object sender, EventArgs e) { Changed?.Invoke(this, e); ItemPropertyChanged?.Invoke(this, e); }
    }

    /// <summary>A collapsible group holding item links or a control container.</summary>
    public partial class NavBarGroup : NavElement
    {
        private bool expanded;
        public NavBarGroup()
        {
            ItemLinks = new NavLinkCollection(this);
            ItemLinks.Changed += (s, e) => OnChanged();
            ItemLinks.ItemPropertyChanged += (s, e) => { if (NavBar != null && !NavBar.Initializing) ItemChanged?.Invoke(this, EventArgs.Empty); };
        }
        public NavBarGroup(string caption) : this() { Caption = caption; }

        /// <summary>Raised when an item shown by the group's links changes (caption, visibility, state).</summary>
        public event EventHandler ItemChanged;

        public NavLinkCollection ItemLinks { get; private set; }
        public NavBarControl NavBar { get; internal set; }
        public NavBarGroupStyle GroupStyle { get; set; }
        public NavBarGroupControlContainer ControlContainer { get; set; }
        public NavBarDragDrop DragDropFlags { get; set; }
        public bool GroupCaptionUseImage { get; set; }
        public int GroupClientHeight { get; set; }
        public bool NavigationPaneVisible { get; set; } = true;
        public int TopVisibleLinkIndex { get; set; }
        public bool Expanded
        {
            get => expanded;
            set
            {
                if (expanded == value) return;
                expanded = value;
                OnChanged();
                if (value) NavBar?.RaiseGroupExpanded(this);
            }
        }

    }

    /// <summary>The control panel of a control-container group.</summary>
    public partial class NavBarGroupControlContainer : Panel
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public NavBarControl NavBar { get; set; }
    }

    public partial class NavBarGroupCollection : CollectionBase
    {
        private readonly NavBarControl bar;
        internal NavBarGroupCollection(NavBarControl bar) { this.bar = bar; }
        public NavBarGroup this[int index] => (NavBarGroup)List[index];
        public NavBarGroup this[string caption]
        {
            get { foreach (NavBarGroup g in List) if (g.Caption == caption || g.Name == caption) return g; return null; }
        }
        public NavBarGroup Add() { var g = new NavBarGroup(); List.Add(g); return g; }
        public int Add(NavBarGroup group) { return List.Add(group); }
        public void AddRange(NavBarGroup[] groups) { foreach (var g in groups) List.Add(g); }
        public void Remove(NavBarGroup group) { List.Remove(group); }
        protected override void OnInsertComplete(int index, object value)
        {
            var g = (NavBarGroup)value;
            g.NavBar = bar;
            g.Changed += bar.ElementChanged;
            bar.ElementChanged(this, EventArgs.Empty);
        }
        protected override void OnRemoveComplete(int index, object value)
        {
            ((NavBarGroup)value).Changed -= bar.ElementChanged;
            bar.ElementChanged(this, EventArgs.Empty);
        }
    }

    public partial class NavItemCollection : CollectionBase
    {
        public NavBarItem this[int index] => (NavBarItem)List[index];
        public NavBarItem Add() { var i = new NavBarItem(); List.Add(i); return i; }
        public int Add(NavBarItem item) { return List.Contains(item) ? List.IndexOf(item) : List.Add(item); }
        public void AddRange(NavBarItem[] items) { foreach (var i in items) Add(i); }
    }

    public partial class NavBarAppearances
    {
        public AppearanceObject Background { get; } = new AppearanceObject();
        public AppearanceObject GroupBackground { get; } = new AppearanceObject();
        public AppearanceObject GroupHeader { get; } = new AppearanceObject();
        public AppearanceObject Item { get; } = new AppearanceObject();
        public AppearanceObject ItemPressed { get; } = new AppearanceObject();
        public AppearanceObject NavPaneContentButtonHotTracked { get; } = new AppearanceObject();
    }

    public partial class NavBarNavPaneOptions
    {
        private readonly NavBarControl bar;
        private NavPaneState state;
        internal NavBarNavPaneOptions(NavBarControl bar) { this.bar = bar; }
        public int ExpandedWidth { get; set; }
        public bool ShowGroupImageInHeader { get; set; }
        public bool ShowHeaderText { get; set; } = true;
        public bool ShowOverflowButton { get; set; } = true;
        public bool ShowOverflowPanel { get; set; } = true;
        public bool ShowSplitter { get; set; } = true;
        /// <summary>Collapsed narrows the bar to its header strip; Expanded restores ExpandedWidth.</summary>
        public NavPaneState NavPaneState { get => state; set { state = value; bar.ApplyPaneState(); } }
    }

    public partial class NavBarViewInfoRegistrator { }

    /// <summary>A side bar of groups; each group shows its item links (or its control container) under a header button.</summary>
    public partial class NavBarControl : Control, ISupportInitialize
    {
        private readonly Panel content = new Panel { Dock = DockStyle.Fill, AutoScroll = true };
        private NavBarGroup activeGroup;
        private int initCount;
        private bool dirty = true;
        private int expandedWidth;

        public NavBarControl()
        {
            Groups = new NavBarGroupCollection(this);
            Items = new NavItemCollection();
            OptionsNavPane = new NavBarNavPaneOptions(this);
            Controls.Add(content);
        }

        public event NavBarLinkEventHandler LinkClicked;
        public event NavBarGroupEventHandler GroupExpanded;

        public NavBarGroupCollection Groups { get; private set; }
        public NavItemCollection Items { get; private set; }
        public NavBarNavPaneOptions OptionsNavPane { get; private set; }
        public NavBarAppearances Appearance { get; } = new NavBarAppearances();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        /// <summary>
        /// Only NavigationPane changes behaviour here: it opens one group at a time. Every other
        /// view kind is laid out as the same stack of flat buttons, whereas DevExpress draws each
        /// view with its own look.
        /// </summary>
        public NavBarViewKind PaintStyleKind { get; set; }
        public NavBarViewInfoRegistrator View { get; set; }
        /// <summary>
        /// Dragging links is not implemented in this stub, so DragDropFlags has no effect. In
        /// DevExpress these flags let users drag links within and between groups.
        /// </summary>
        public NavBarDragDrop DragDropFlags { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public bool ExplorerBarShowGroupButtons { get; set; } = true;
        public bool NavigationPaneOverflowPanelUseSmallImages { get; set; } = true;
        public Image GroupBackgroundImage { get; set; }
        public bool StoreDefaultPaintStyleName { get; set; }

        public NavBarGroup ActiveGroup
        {
            get => activeGroup;
            set
            {
                if (activeGroup == value) return;
                activeGroup = value;
                // a navigation pane shows one group open at a time
                if (PaintStyleKind == NavBarViewKind.NavigationPane) foreach (NavBarGroup g in Groups) if (g != value) g.Expanded = false;
                if (value != null) value.Expanded = true;
                Invalidate2();
            }
        }

        internal bool Initializing => initCount > 0;
        internal void RaiseLinkClicked(NavBarLinkEventArgs e) { LinkClicked?.Invoke(this, e); }
        internal void RaiseGroupExpanded(NavBarGroup g) { if (initCount == 0) GroupExpanded?.Invoke(this, new NavBarGroupEventArgs(g)); }
        internal void ElementChanged(object sender, EventArgs e) { Invalidate2(); }

        internal void ApplyPaneState()
        {
            if (OptionsNavPane.NavPaneState == NavPaneState.Collapsed)
            {
                if (Width > 40) expandedWidth = Width;
                Width = 40;
            }
            else Width = OptionsNavPane.ExpandedWidth > 0 ? OptionsNavPane.ExpandedWidth : Math.Max(expandedWidth, Width);
            Invalidate2();
        }

        public void BeginInit() { initCount++; }
        public void EndInit() { if (initCount > 0) initCount--; Invalidate2(); }

        private void Invalidate2()
        {
            dirty = true;
            if (initCount == 0 && IsHandleCreated) BeginInvoke((MethodInvoker)RebuildIfDirty);
        }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); RebuildIfDirty(); }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NavBarGroupControlContainer c) { c.NavBar = this; c.Visible = false; }
        }

        /// <summary>Lays out a header button per group and, under expanded ones, their links or container.</summary>
        private void RebuildIfDirty()
        {
            if (!dirty || initCount > 0 || IsDisposed) return;
            dirty = false;
            content.SuspendLayout();
            foreach (Control c in new ArrayList(content.Controls))
            {
                content.Controls.Remove(c);
                if (c is NavBarGroupControlContainer cc) { Controls.Add(cc); cc.Visible = false; } else c.Dispose();
            }
            bool collapsed = OptionsNavPane.NavPaneState == NavPaneState.Collapsed;
            var stack = new List<Control>();
            NavBarGroup active = activeGroup;
            if (active == null || !active.Visible) foreach (NavBarGroup g in Groups) if (g.Visible) { active = g; break; }
            foreach (NavBarGroup g in Groups)
            {
                if (!g.Visible) continue;
                var group = g;
                var header = new Button { Text = collapsed ? "" : g.Caption, Dock = DockStyle.Top, Height = 28, FlatStyle = FlatStyle.Flat, TextAlign = ContentAlignment.MiddleLeft, Image = g.ImageOptions.SmallImage };
                header.Click += (s, e) =>
                {
                    // a collapsed pane opens on its group's header, showing the group's items
                    if (OptionsNavPane.NavPaneState == NavPaneState.Collapsed) { ActiveGroup = group; OptionsNavPane.NavPaneState = NavPaneState.Expanded; }
                    else if (PaintStyleKind == NavBarViewKind.NavigationPane) ActiveGroup = group;
                    else group.Expanded = !group.Expanded;
                };
                stack.Add(header);
                bool open = PaintStyleKind == NavBarViewKind.NavigationPane ? g == active : g.Expanded;
                if (!open || collapsed) continue;
                if (g.GroupStyle == NavBarGroupStyle.ControlContainer && g.ControlContainer != null)
                {
                    var cc = g.ControlContainer;
                    cc.Dock = DockStyle.Top;
                    if (g.GroupClientHeight > 0) cc.Height = g.GroupClientHeight;
                    cc.Visible = true;
                    stack.Add(cc);
                    continue;
                }
                foreach (NavBarItemLink l in g.ItemLinks)
                {
                    // A NavBarSeparatorItem passes through here like any other item and gets a
                    // button with its caption. DevExpress draws a separator line instead.
                    if (!l.Item.Visible) continue;
                    var link = l;
                    bool large = g.GroupStyle == NavBarGroupStyle.LargeIconsText || g.GroupStyle == NavBarGroupStyle.LargeIconsList || g.GroupStyle == NavBarGroupStyle.Default;
                    var b = new Button
                    {
                        Text = l.Item.Caption, Dock = DockStyle.Top, FlatStyle = FlatStyle.Flat, Enabled = l.Item.Enabled,
                        Image = large ? (l.Item.ImageOptions.LargeImage ?? l.Item.ImageOptions.SmallImage) : (l.Item.ImageOptions.SmallImage ?? l.Item.ImageOptions.LargeImage),
                        TextImageRelation = large ? TextImageRelation.ImageAboveText : TextImageRelation.ImageBeforeText,
                        TextAlign = large ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft,
                        ImageAlign = large ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft
                    };
                    b.FlatAppearance.BorderSize = 0;
                    b.Height = b.Image != null ? (large ? b.Image.Height + 24 : Math.Max(24, b.Image.Height + 4)) : 24;
                    // Only the back colour of Appearance.Item is applied, and only
                    // Appearance.Background's back colour below. Fonts, fore colours and the
                    // GroupHeader, GroupBackground, ItemPressed and hot-tracked appearances are
                    // ignored, unlike in DevExpress, which paints with them.
                    if (Appearance.Item.Options.UseBackColor) b.BackColor = Appearance.Item.BackColor;
                    b.Click += (s, e) => link.PerformClick();
                    stack.Add(b);
                }
            }
            // docked Top controls stack in reverse order of adding
            for (int i = stack.Count - 1; i >= 0; i--) content.Controls.Add(stack[i]);
            if (Appearance.Background.Options.UseBackColor) content.BackColor = Appearance.Background.BackColor;
            content.ResumeLayout(true);
        }
    }
}

namespace DevExpress.XtraNavBar.ViewInfo
{
    public partial class SkinNavigationPaneViewInfoRegistrator : DevExpress.XtraNavBar.NavBarViewInfoRegistrator { }
}
