// Stand-in for DevExpress.XtraBars.Navigation: navigation frames and tab panes that show one page at a time, and the accordion control.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Navigation
{
    public enum ItemShowMode { Default, Image, Text, ImageAndText }

    public delegate void SelectedPageChangedEventHandler(object sender, SelectedPageChangedEventArgs e);
    public delegate void QueryControlEventHandler(object sender, QueryControlEventArgs e);

    public partial class SelectedPageChangedEventArgs : EventArgs
    {
        public SelectedPageChangedEventArgs(INavigationPageBase oldPage, INavigationPageBase page) { OldPage = oldPage; Page = page; }
        public INavigationPageBase OldPage { get; private set; }
        public INavigationPageBase Page { get; private set; }
    }

    /// <summary>Asks the handler for the control that a page without content should show.</summary>
    public partial class QueryControlEventArgs : EventArgs
    {
        public QueryControlEventArgs(NavigationPageBase page) { Page = page; }
        public NavigationPageBase Page { get; private set; }
        public Control Control { get; set; }
        public object Tag { get; set; }
    }

    public partial interface INavigationPageBase
    {
        string Caption { get; set; }
        string Name { get; set; }
    }

    public partial class NavigationPageProperties
    {
        public ItemShowMode ShowMode { get; set; }
    }

    /// <summary>A page of a navigation frame or tab pane: a panel with a caption.</summary>
    [ToolboxItem(false)]
    public partial class NavigationPageBase : Panel, INavigationPageBase
    {
        private string caption = "";
        private bool pageVisible = true;

        public NavigationPageBase() { Properties = new NavigationPageProperties(); ImageOptions = new ImageOptionsBase(); Appearance = new AppearanceObject(); Dock = DockStyle.Fill; }

        internal event EventHandler CaptionChanged;

        public string Caption { get => caption; set { caption = value ?? ""; CaptionChanged?.Invoke(this, EventArgs.Empty); } }
        public bool PageVisible { get => pageVisible; set { pageVisible = value; CaptionChanged?.Invoke(this, EventArgs.Empty); } }
        public NavigationPageProperties Properties { get; private set; }
        public ImageOptionsBase ImageOptions { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public ItemShowMode ItemShowMode { get => Properties.ShowMode; set => Properties.ShowMode = value; }
        public bool AllowTouchScroll { get; set; }
        public Padding BackgroundPadding { get; set; }
        public object CustomHeaderButtons { get; set; }

        public override string ToString() { return caption; }
    }

    public partial class NavigationPage : NavigationPageBase { }

    /// <summary>The pages of a frame or pane, in order.</summary>
    public partial class NavigationPageCollection : CollectionBase
    {
        private readonly NavigationPaneBase owner;
        internal NavigationPageCollection(NavigationPaneBase owner) { this.owner = owner; }

        public NavigationPageBase this[int index] { get { return (NavigationPageBase)List[index]; } }

        public NavigationPageBase this[string name]
        {
            get
            {
                foreach (NavigationPageBase p in List) if (p.Name == name || p.Caption == name) return p;
                return null;
            }
        }

        public int Add(NavigationPageBase page) { return List.Contains(page) ? List.IndexOf(page) : List.Add(page); }
        public void AddRange(NavigationPageBase[] pages) { foreach (var p in pages) Add(p); }
        public void Insert(int index, NavigationPageBase page) { List.Insert(index, page); }
        public void Remove(NavigationPageBase page) { List.Remove(page); }
        public bool Contains(NavigationPageBase page) { return List.Contains(page); }
        public int IndexOf(NavigationPageBase page) { return List.IndexOf(page); }

        protected override void OnInsertComplete(int index, object value) { owner.PageAdded((NavigationPageBase)value); }
        protected override void OnRemoveComplete(int index, object value) { owner.PageRemoved((NavigationPageBase)value); }

        protected override void OnClear() { foreach (NavigationPageBase p in new ArrayList(List)) owner.PageRemoved(p); }
    }

    public partial class TransitionAnimationProperties
    {
        public int FrameInterval { get; set; }
    }

    /// <summary>Shared logic of the frame and the tab pane: holds pages and shows the selected one only.</summary>
    public abstract partial class NavigationPaneBase : Control, ISupportInitialize
    {
        private NavigationPageBase selectedPage;
        private readonly HashSet<NavigationPageBase> queried = new HashSet<NavigationPageBase>();
        private int initCount;

        protected NavigationPaneBase()
        {
            Pages = new NavigationPageCollection(this);
            Appearance = new AppearanceObject();
        }

        public event SelectedPageChangedEventHandler SelectedPageChanged;
        public event QueryControlEventHandler QueryControl;

        public NavigationPageCollection Pages { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        /// <summary>
        /// The frame switches pages at once in this stub, with no transition animation, so
        /// FrameInterval has no effect. DevExpress navigation frames animate page changes.
        /// </summary>
        public TransitionAnimationProperties TransitionAnimationProperties { get; } = new TransitionAnimationProperties();
        /// <summary>
        /// AllowCollapse and RegularSize are stored but unused: the tab pane never collapses here.
        /// The DevExpress TabPane can collapse to its header row when collapsing is allowed.
        /// </summary>
        public DefaultBoolean AllowCollapse { get; set; } = DefaultBoolean.Default;
        public Size RegularSize { get; set; }

        /// <summary>The page shown; setting it hides the others and raises SelectedPageChanged.</summary>
        public virtual NavigationPageBase SelectedPage
        {
            get => selectedPage;
            set
            {
                if (value == selectedPage) return;
                if (value != null && !Pages.Contains(value)) Pages.Add(value);
                var old = selectedPage;
                selectedPage = value;
                ShowSelected();
                if (initCount == 0) SelectedPageChanged?.Invoke(this, new SelectedPageChangedEventArgs(old, value));
            }
        }

        /// <summary>Where the pages sit inside this control.</summary>
        protected virtual Control PageHost { get { return this; } }

        internal virtual void PageAdded(NavigationPageBase page)
        {
            if (page.Parent != PageHost) PageHost.Controls.Add(page);
            page.Dock = DockStyle.Fill;
            page.Visible = false;
            if (selectedPage == null && initCount == 0) SelectedPage = page;
            else ShowSelected();
        }

        internal virtual void PageRemoved(NavigationPageBase page)
        {
            if (page.Parent == PageHost) PageHost.Controls.Remove(page);
            queried.Remove(page);
            if (page == selectedPage) { selectedPage = null; if (Pages.Count > 0 && initCount == 0) SelectedPage = Pages[0]; }
        }

        /// <summary>
        /// Shows the selected page and hides the rest; an empty page is asked of QueryControl once, when it is about to be displayed
        /// (the frame made on screen), not while the form that holds the frame is still being built.
        /// </summary>
        protected virtual void ShowSelected()
        {
            if (initCount == 0 && IsHandleCreated && selectedPage != null && selectedPage.Controls.Count == 0 && !queried.Contains(selectedPage) && QueryControl != null)
            {
                queried.Add(selectedPage);
                var e = new QueryControlEventArgs(selectedPage);
                QueryControl(this, e);
                if (e.Control != null)
                {
                    if (e.Control is Form f) { f.TopLevel = false; f.FormBorderStyle = FormBorderStyle.None; }
                    selectedPage.Controls.Add(e.Control);
                    e.Control.Visible = true;
                }
            }
            foreach (NavigationPageBase p in Pages) p.Visible = p == selectedPage;
            selectedPage?.BringToFront();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NavigationPageBase p && PageHost == this) p.Visible = p == selectedPage;
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (initCount == 0) ShowSelected();
        }

        public void BeginInit() { initCount++; }

        public void EndInit()
        {
            if (initCount > 0) initCount--;
            if (initCount == 0)
            {
                if (selectedPage == null && Pages.Count > 0) selectedPage = Pages[0];
                ShowSelected();
            }
        }
    }

    /// <summary>Shows one page at a time with no headers; the code switches pages through SelectedPage.</summary>
    public partial class NavigationFrame : NavigationPaneBase
    {
        public NavigationFrame() { }
    }

    /// <summary>A page of a tab pane.</summary>
    public partial class TabNavigationPage : NavigationPageBase { }

    /// <summary>Pages under a row of tab headers; clicking a header selects its page.</summary>
    public partial class TabPane : NavigationPaneBase
    {
        private readonly FlowLayoutPanel headers = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 30, WrapContents = false };
        private readonly Panel body = new Panel { Dock = DockStyle.Fill };

        public TabPane()
        {
            Controls.Add(body);
            Controls.Add(headers);
        }

        /// <summary>
        /// TabAlignment is ignored here: headers always flow from the left in a single row at the
        /// top. DevExpress aligns the tab headers by this setting.
        /// </summary>
        public DevExpress.XtraEditors.Alignment TabAlignment { get; set; }

        protected override Control PageHost { get { return body; } }

        internal override void PageAdded(NavigationPageBase page)
        {
            page.CaptionChanged -= HeaderChanged;
            page.CaptionChanged += HeaderChanged;
            base.PageAdded(page);
            RebuildHeaders();
        }

        internal override void PageRemoved(NavigationPageBase page)
        {
            page.CaptionChanged -= HeaderChanged;
            base.PageRemoved(page);
            RebuildHeaders();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            // the designer adds pages to Controls before Pages.AddRange: move them into the page area
            if (e.Control is NavigationPageBase p && e.Control.Parent == this) { Controls.Remove(p); body.Controls.Add(p); p.Visible = p == SelectedPage; }
        }

        private void HeaderChanged(object sender, EventArgs e) { RebuildHeaders(); }

        protected override void ShowSelected()
        {
            base.ShowSelected();
            foreach (Control c in headers.Controls) if (c is RadioButton r) r.Checked = r.Tag == SelectedPage;
        }

        private void RebuildHeaders()
        {
            headers.SuspendLayout();
            var old = new List<Control>();
            foreach (Control c in headers.Controls) old.Add(c);
            headers.Controls.Clear();
            foreach (var c in old) c.Dispose();
            foreach (NavigationPageBase p in Pages)
            {
                if (!p.PageVisible) continue;
                var page = p;
                var r = new RadioButton
                {
                    Appearance = System.Windows.Forms.Appearance.Button, Text = p.Caption, AutoSize = true, Tag = p,
                    Checked = p == SelectedPage, Enabled = p.Enabled, FlatStyle = FlatStyle.Flat,
                    Image = p.ItemShowMode == ItemShowMode.Text ? null : p.ImageOptions.Image, TextImageRelation = TextImageRelation.ImageBeforeText
                };
                // In this stub a click on a header selects its page directly, and there is no
                // keyboard navigation between tabs as there is in the DevExpress TabPane.
                r.Click += (s, e) => SelectedPage = page;
                headers.Controls.Add(r);
            }
            headers.ResumeLayout(true);
        }
    }
}

namespace DevExpress.XtraBars.Navigation
{
    /// <summary>An accordion menu; the forms declare one but place none.</summary>
    public partial class AccordionControl : Control { }

    /// <summary>An element of an accordion menu.</summary>
    public partial class AccordionControlElement : Component { }
}
