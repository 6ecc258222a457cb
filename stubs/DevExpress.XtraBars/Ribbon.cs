// Stand-in for DevExpress.XtraBars.Ribbon: a ribbon of pages, groups and item buttons, its status bar, the ribbon form and the gallery control.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Ribbon
{
    public enum ShowPageHeadersMode { Default, Show, ShowOnMultiplePages, Hide }
    public enum RibbonQuickAccessToolbarLocation { Default, Above, Below, Hidden }
    public enum RibbonControlStyle { Default, Office2007, Office2010, Office2013, MacOffice, TabletOffice, OfficeUniversal, Office2019 }
    public enum RibbonMdiMergeStyle { Default, Always, OnlyWhenMaximized, Never }
    public enum RibbonPageGroupState { Auto, Expanded, Collapsed }

    /// <summary>A ribbon: page headers on top, the selected page's groups of item buttons below.</summary>
    [DesignTimeVisible(true)]
    public partial class RibbonControl : Control, ISupportInitialize, DevExpress.Utils.Menu.IDXMenuManager
    {
        private readonly FlowLayoutPanel header = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 24, WrapContents = false };
        private readonly FlowLayoutPanel body = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = false };
        private RibbonPage selectedPage;
        private int initCount;
        private bool dirty = true;
        private RibbonStatusBar statusBar;
        private bool minimized;

        public RibbonControl()
        {
            Items = new BarItems();
            Pages = new RibbonPageCollection(this);
            PageCategories = new RibbonPageCategoryCollection(this);
            Toolbar = new RibbonQuickAccessToolbar();
            RepositoryItems = new DevExpress.XtraEditors.Repository.RepositoryItemCollection();
            ExpandCollapseItem = new BarButtonItem { Name = "", Visibility = BarItemVisibility.OnlyInCustomizing };
            Dock = DockStyle.Top;
            Height = 120;
            Controls.Add(body);
            Controls.Add(header);
            Toolbar.ItemLinks.Changed += (s, e) => Invalidate2();
        }

        public event EventHandler SelectedPageChanged;
        public event ItemClickEventHandler ItemClick;

        public BarItems Items { get; private set; }
        public RibbonPageCollection Pages { get; private set; }
        public RibbonPageCategoryCollection PageCategories { get; private set; }
        public RibbonQuickAccessToolbar Toolbar { get; private set; }
        public BarItemLinkCollection QuickToolbarItemLinks { get { return Toolbar.ItemLinks; } }
        public DevExpress.XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; private set; }
        public BarButtonItem ExpandCollapseItem { get; private set; }
        public int MaxItemId { get; set; }
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        /// <summary>
        /// ToolbarLocation only matters here when it is Hidden: any other value puts the quick
        /// access links in the header row. The library places the toolbar above or below the ribbon
        /// as set.
        /// </summary>
        public RibbonQuickAccessToolbarLocation ToolbarLocation { get; set; }
        /// <summary>
        /// RibbonStyle is only stored in this stub and changes nothing on screen, whereas the
        /// library repaints the ribbon in the chosen style.
        /// </summary>
        public RibbonControlStyle RibbonStyle { get; set; }
        /// <summary>
        /// MdiMergeStyle is only stored; the library merges an MDI child's ribbon into the
        /// parent's, which this stub never does.
        /// </summary>
        public RibbonMdiMergeStyle MdiMergeStyle { get; set; }
        /// <summary>
        /// ShowApplicationButton and the other display flags that Rebuild does not read are only
        /// stored. This stub never draws an application button, which the library shows by default
        /// in most ribbon styles.
        /// </summary>
        public DefaultBoolean ShowApplicationButton { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowDisplayOptionsMenuButton { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowExpandCollapseButton { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowPageHeadersInFormCaption { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean TransparentEditorsMode { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean DrawGroupCaptions { get; set; } = DefaultBoolean.Default;
        public bool ShowCategoryInCaption { get; set; } = true;
        public bool ShowQatLocationSelector { get; set; } = true;
        public bool ShowToolbarCustomizeItem { get; set; } = true;
        /// <summary>
        /// AllowKeyTips is only stored; this stub shows no key tips, unlike the library.
        /// </summary>
        public bool AllowKeyTips { get; set; } = true;
        public bool AllowMdiChildButtons { get; set; } = true;
        public bool AllowMinimizeRibbon { get; set; } = true;
        public bool AllowTrimPageText { get; set; } = true;

        public RibbonStatusBar StatusBar
        {
            get => statusBar;
            set { statusBar = value; if (value != null && value.Ribbon != this) value.Ribbon = this; }
        }

        /// <summary>
        /// Minimizing here shrinks the control to its header row and drops the groups. In the
        /// library, a minimized ribbon still opens a clicked page's groups as a drop-down.
        /// </summary>
        public bool Minimized { get => minimized; set { minimized = value; Height = minimized ? header.Height : Math.Max(Height, 95); } }

        public RibbonPage SelectedPage
        {
            get
            {
                if (selectedPage == null || !Pages.Contains(selectedPage)) selectedPage = FirstVisiblePage();
                return selectedPage;
            }
            set
            {
                if (value == selectedPage) return;
                selectedPage = value;
                Invalidate2();
                SelectedPageChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        private RibbonPage FirstVisiblePage()
        {
            foreach (RibbonPage p in Pages) if (p.Visible) return p;
            return null;
        }

        /// <summary>Items whose link lives on this ribbon report their clicks here too.</summary>
        internal void OnItemClick(object sender, ItemClickEventArgs e) { ItemClick?.Invoke(this, e); }

        public void BeginInit() { initCount++; }

        public void EndInit()
        {
            if (initCount > 0) initCount--;
            // Only items already in Items at EndInit forward their clicks to ItemClick, and items
            // added later stay unhooked. The library raises ItemClick for any item of the ribbon.
            foreach (BarItem i in Items) { i.ItemClick -= OnItemClick; i.ItemClick += OnItemClick; }
            Invalidate2();
        }

        /// <summary>Marks the shown buttons stale; they are rebuilt on the next layout.</summary>
        internal void Invalidate2()
        {
            dirty = true;
            if (initCount == 0 && IsHandleCreated) BeginInvoke((MethodInvoker)RebuildIfDirty);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            RebuildIfDirty();
        }

        private void RebuildIfDirty()
        {
            if (!dirty || initCount > 0 || IsDisposed) return;
            dirty = false;
            Rebuild();
        }

        /// <summary>Lays out the page headers and the selected page's groups.</summary>
        private void Rebuild()
        {
            SuspendLayout();
            DisposeChildren(header);
            DisposeChildren(body);
            var visiblePages = new List<RibbonPage>();
            foreach (RibbonPage p in Pages) if (p.Visible) visiblePages.Add(p);
            bool showHeaders = ShowPageHeadersMode != ShowPageHeadersMode.Hide
                && !(ShowPageHeadersMode == ShowPageHeadersMode.ShowOnMultiplePages && visiblePages.Count < 2);
            header.Visible = showHeaders || (ToolbarLocation != RibbonQuickAccessToolbarLocation.Hidden && Toolbar.ItemLinks.Count > 0);
            if (ToolbarLocation != RibbonQuickAccessToolbarLocation.Hidden)
                foreach (BarItemLink l in Toolbar.ItemLinks)
                    if (l.Item.IsVisibleAtRuntime) header.Controls.Add(l.Item.CreateLinkControl(l, false));
            var current = SelectedPage;
            if (showHeaders)
            {
                foreach (var p in visiblePages)
                {
                    var page = p;
                    // A flat button per page: Mono draws a button-look RadioButton as a small box that cuts the caption.
                    bool active = p == current;
                    var tab = new Button
                    {
                        Text = p.Text, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, FlatStyle = FlatStyle.Flat, TabStop = false,
                        Margin = new Padding(1, 1, 1, 0), Padding = new Padding(6, 0, 6, 0),
                        BackColor = active ? SystemColors.Window : SystemColors.Control
                    };
                    tab.FlatAppearance.BorderColor = SystemColors.ControlDark;
                    tab.FlatAppearance.BorderSize = active ? 1 : 0;
                    tab.Click += (s, e) => SelectedPage = page;
                    header.Controls.Add(tab);
                }
            }
            if (current != null && !minimized)
            {
                foreach (RibbonPageGroup g in current.Groups)
                {
                    if (!g.Visible) continue;
                    body.Controls.Add(g.CreateGroupPanel(DrawGroupCaptions != DefaultBoolean.False));
                }
            }
            ResumeLayout(true);
        }

        private static void DisposeChildren(Control parent)
        {
            var list = new List<Control>();
            foreach (Control c in parent.Controls) list.Add(c);
            parent.Controls.Clear();
            foreach (var c in list) c.Dispose();
        }

    }

    /// <summary>The quick access toolbar's links.</summary>
    public partial class RibbonQuickAccessToolbar
    {
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public bool ShowCustomizeItem { get; set; } = true;
    }

    /// <summary>The pages of a ribbon, in order.</summary>
    public partial class RibbonPageCollection : CollectionBase
    {
        private readonly RibbonControl ribbon;
        internal RibbonPageCollection(RibbonControl ribbon) { this.ribbon = ribbon; }

        public RibbonPage this[int index] { get { return (RibbonPage)List[index]; } }

        public RibbonPage this[string text]
        {
            get
            {
                foreach (RibbonPage p in List) if (p.Text == text || p.Name == text) return p;
                return null;
            }
        }

        public int Add(RibbonPage page) { return List.Add(page); }
        public void AddRange(RibbonPage[] pages) { foreach (var p in pages) List.Add(p); }
        public void Insert(int index, RibbonPage page) { List.Insert(index, page); }
        public void Remove(RibbonPage page) { List.Remove(page); }
        public bool Contains(RibbonPage page) { return List.Contains(page); }
        public int IndexOf(RibbonPage page) { return List.IndexOf(page); }

        protected override void OnInsertComplete(int index, object value) { ((RibbonPage)value).Ribbon = ribbon; ribbon?.Invalidate2(); }
        protected override void OnRemoveComplete(int index, object value) { ((RibbonPage)value).Ribbon = null; ribbon?.Invalidate2(); }
        protected override void OnClearComplete() { ribbon?.Invalidate2(); }
    }

    /// <summary>A ribbon page: a tab holding groups.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public partial class RibbonPage : Component
    {
        private string text = "";
        private bool visible = true;

        public RibbonPage() { Groups = new RibbonPageGroupCollection(this); }
        public RibbonPage(string text) : this() { this.text = text; }

        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public RibbonPageGroupCollection Groups { get; private set; }
        public RibbonControl Ribbon { get; internal set; }
        public RibbonPageCategory Category { get; internal set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public ImageOptionsBase ImageOptions { get; } = new ImageOptionsBase();
        public string Text { get => text; set { text = value ?? ""; Changed(); } }
        public bool Visible { get => visible; set { visible = value; Changed(); } }

        internal void Changed() { Ribbon?.Invalidate2(); }
        public override string ToString() { return text; }
    }

    /// <summary>The groups of a ribbon page.</summary>
    public partial class RibbonPageGroupCollection : CollectionBase
    {
        private readonly RibbonPage page;
        internal RibbonPageGroupCollection(RibbonPage page) { this.page = page; }

        public RibbonPageGroup this[int index] { get { return (RibbonPageGroup)List[index]; } }

        public RibbonPageGroup this[string text]
        {
            get
            {
                foreach (RibbonPageGroup g in List) if (g.Text == text || g.Name == text) return g;
                return null;
            }
        }

        public int Add(RibbonPageGroup group) { return List.Add(group); }
        public void AddRange(RibbonPageGroup[] groups) { foreach (var g in groups) List.Add(g); }
        public void Remove(RibbonPageGroup group) { List.Remove(group); }
        public bool Contains(RibbonPageGroup group) { return List.Contains(group); }

        protected override void OnInsertComplete(int index, object value) { ((RibbonPageGroup)value).Page = page; page.Changed(); }
        protected override void OnRemoveComplete(int index, object value) { ((RibbonPageGroup)value).Page = null; page.Changed(); }
        protected override void OnClearComplete() { page.Changed(); }
    }

    /// <summary>A group of item links on a ribbon page.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public partial class RibbonPageGroup : Component
    {
        private string text = "";
        private bool visible = true;
        private bool enabled = true;

        public RibbonPageGroup() { ItemLinks = new RibbonPageGroupItemLinkCollection(); ItemLinks.Changed += (s, e) => Changed(); }
        public RibbonPageGroup(string text) : this() { this.text = text; }

        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public RibbonPageGroupItemLinkCollection ItemLinks { get; private set; }
        public RibbonPage Page { get; internal set; }
        public bool AllowTextClipping { get; set; } = true;
        public bool ShowCaptionButton { get; set; } = true;
        /// <summary>
        /// State is only stored; the library shows a Collapsed group as one drop-down button, while
        /// this stub always lays out all of its links.
        /// </summary>
        public RibbonPageGroupState State { get; set; }
        public ImageOptionsBase ImageOptions { get; } = new ImageOptionsBase();
        public string Text { get => text; set { text = value ?? ""; Changed(); } }
        public bool Visible { get => visible; set { visible = value; Changed(); } }
        public bool Enabled { get => enabled; set { enabled = value; Changed(); } }

        private void Changed() { Page?.Changed(); }

        /// <summary>The panel that shows this group: its item buttons over its caption.</summary>
        internal Control CreateGroupPanel(bool drawCaption)
        {
            var outer = new Panel { Margin = new Padding(2, 1, 6, 1), Enabled = enabled };
            var items = new FlowLayoutPanel { WrapContents = false, Margin = new Padding(0), Location = Point.Empty };
            foreach (BarItemLink l in ItemLinks)
            {
                if (!l.Item.IsVisibleAtRuntime || !l.Visible) continue;
                bool large = l.Item.ImageOptions.LargeImage != null || l.Item.ImageOptions.Image == null;
                items.Controls.Add(l.Item.CreateLinkControl(l, large));
            }
            items.Size = items.PreferredSize;
            outer.Controls.Add(items);
            int width = items.Width, height = items.Height;
            if (drawCaption && !string.IsNullOrEmpty(text))
            {
                var cap = new Label { Text = text, AutoSize = true, ForeColor = SystemColors.GrayText };
                var cs = cap.PreferredSize;
                width = Math.Max(width, cs.Width);
                cap.Location = new Point((width - cs.Width) / 2, height);
                outer.Controls.Add(cap);
                height += cs.Height;
            }
            outer.Size = new Size(width, height);
            return outer;
        }

        public override string ToString() { return text; }
    }

    public partial class RibbonPageGroupItemLinkCollection : BarItemLinkCollection { }

    /// <summary>A contextual category of ribbon pages.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public partial class RibbonPageCategory : Component
    {
        public RibbonPageCategory() { Pages = new RibbonPageCollection(null); }
        public RibbonPageCategory(string text, Color color) : this() { Text = text; Color = color; }
        public string Name { get; set; } = "";
        public string Text { get; set; } = "";
        public Color Color { get; set; }
        /// <summary>
        /// Visible is never read in this stub, so a hidden category's pages still show; in the
        /// library, hiding a contextual category hides its pages.
        /// </summary>
        public bool Visible { get; set; } = true;
        public RibbonPageCollection Pages { get; private set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }

    public partial class RibbonPageCategoryCollection : CollectionBase
    {
        private readonly RibbonControl ribbon;
        internal RibbonPageCategoryCollection(RibbonControl ribbon) { this.ribbon = ribbon; }
        public RibbonPageCategory this[int index] { get { return (RibbonPageCategory)List[index]; } }
        public int Add(RibbonPageCategory category) { return List.Add(category); }
        public void AddRange(RibbonPageCategory[] categories) { foreach (var c in categories) List.Add(c); }

        /// <summary>A category's pages show on the ribbon after its own pages.</summary>
        protected override void OnInsertComplete(int index, object value)
        {
            var cat = (RibbonPageCategory)value;
            // Category pages are appended to the ribbon's own Pages and shown as plain tabs. In
            // the library, contextual pages stay out of RibbonControl.Pages and appear under a
            // colored category header.
            foreach (RibbonPage p in cat.Pages) { p.Category = cat; if (!ribbon.Pages.Contains(p)) ribbon.Pages.Add(p); }
        }
    }

    /// <summary>A status bar under the form, showing item links; right-aligned links sit at its far end.</summary>
    public partial class RibbonStatusBar : Control
    {
        private readonly FlowLayoutPanel nearPanel = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false };
        private readonly FlowLayoutPanel farPanel = new FlowLayoutPanel { Dock = DockStyle.Right, WrapContents = false, FlowDirection = FlowDirection.RightToLeft };
        private RibbonControl ribbon;
        private bool dirty = true;

        public RibbonStatusBar()
        {
            Dock = DockStyle.Bottom;
            Height = 27;
            Controls.Add(nearPanel);
            Controls.Add(farPanel);
            ItemLinks = new BarItemLinkCollection();
            ItemLinks.Changed += (s, e) => Invalidate2();
        }

        public BarItemLinkCollection ItemLinks { get; private set; }

        public RibbonControl Ribbon
        {
            get => ribbon;
            set { ribbon = value; if (value != null && value.StatusBar != this) value.StatusBar = this; }
        }

        private void Invalidate2()
        {
            dirty = true;
            if (IsHandleCreated) BeginInvoke((MethodInvoker)RebuildIfDirty);
        }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); RebuildIfDirty(); }

        private void RebuildIfDirty()
        {
            if (!dirty || IsDisposed) return;
            dirty = false;
            foreach (var panel in new[] { nearPanel, farPanel })
            {
                var old = new List<Control>();
                foreach (Control c in panel.Controls) old.Add(c);
                panel.Controls.Clear();
                foreach (var c in old) c.Dispose();
            }
            foreach (BarItemLink l in ItemLinks)
            {
                if (!l.Item.IsVisibleAtRuntime || !l.Visible) continue;
                var c = l.Item.CreateLinkControl(l, false);
                var a = l.Item.Alignment;
                if (a == BarItemLinkAlignment.Right || a == BarItemLinkAlignment.Far) farPanel.Controls.Add(c); else nearPanel.Controls.Add(c);
            }
            farPanel.Width = farPanel.PreferredSize.Width;
        }
    }

    /// <summary>A form that hosts a ribbon and status bar.</summary>
    public partial class RibbonForm : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Ribbon and StatusBar are plain properties here. The library's RibbonForm merges the
        /// assigned ribbon into its caption bar, which this stub never does.
        /// </summary>
        public RibbonControl Ribbon { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        public bool AllowFormGlass { get; set; }
    }

    /// <summary>The application button's drop-down menu.</summary>
    public partial class ApplicationMenu : Component
    {
        /// <summary>
        /// The stub ribbon never shows this menu, unlike the library, where it drops down from the
        /// application button.
        /// </summary>
        public ApplicationMenu() { ItemLinks = new BarItemLinkCollection(); }
        public ApplicationMenu(IContainer container) : this() { container?.Add(this); }
        public BarItemLinkCollection ItemLinks { get; private set; }
        public RibbonControl Ribbon { get; set; }
        public string Name { get; set; } = "";
    }
}
