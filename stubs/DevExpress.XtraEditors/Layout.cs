// Stand-in for DevExpress.XtraLayout (and XtraDataLayout): a control that places its items' controls with captions, groups and tabs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout.Utils;
using Padding = DevExpress.XtraLayout.Utils.Padding;

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }

    /// <summary>Spacing around an item: left, right, top, bottom.</summary>
    public partial struct Padding
    {
        public Padding(int all) { Left = Right = Top = Bottom = all; }
        public Padding(int left, int right, int top, int bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
        public int All { get => Left == Right && Right == Top && Top == Bottom ? Left : -1; set { Left = Right = Top = Bottom = value; } }
        public int Width => Left + Right;
        public int Height => Top + Bottom;
        public static readonly Padding Empty = new Padding(0);
        public Rectangle Deflate(Rectangle r) { return new Rectangle(r.X + Left, r.Y + Top, Math.Max(0, r.Width - Width), Math.Max(0, r.Height - Height)); }
    }
}

namespace DevExpress.XtraLayout
{
    public enum CustomizationModes { Default, Quick }
    public enum SizeConstraintsType { Default, SupportHorzAlignment, Custom }
    public enum TextAlignModeItem { UseParentOptions, AutoSize, CustomSize, AutoSizeInLayoutControl }
    public enum TextAlignMode { AlignInLayoutControl, AlignInGroups, AlignInGroupsRecursive, AutoSize, CustomSize }

    public partial class OptionsItemText
    {
        public int TextToControlDistance { get; set; } = 5;
        public TextAlignMode AlignMode { get; set; }
    }
    public partial class OptionsTableLayoutItem
    {
        /// <summary>
        /// Table cell positions are only stored, and no group is ever arranged as a table.
        /// DevExpress honours them for groups in table layout mode.
        /// </summary>
        public int ColumnIndex { get; set; }
        public int RowIndex { get; set; }
        public int ColumnSpan { get; set; } = 1;
        public int RowSpan { get; set; } = 1;
    }
    public partial class OptionsPrintItem
    {
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceItem { get; } = new AppearanceObject();
        public bool AllowPrint { get; set; } = true;
    }
    public partial class BaseLayoutItemOptionsToolTip
    {
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public string IconToolTip { get; set; }
        public string IconToolTipTitle { get; set; }
        public ToolTipIconType IconToolTipIconType { get; set; }
        public bool IconImmediateToolTip { get; set; }
        public DefaultBoolean IconAllowHtmlString { get; set; }
        public DefaultBoolean AllowHtmlString { get; set; }
    }
    public partial class LayoutItemImageOptions : ImageOptionsBase
    {
        public ContentAlignment Alignment { get; set; }
        public Padding Padding { get; set; }
        public bool Visible { get; set; } = true;
    }
    public partial class LayoutAppearanceTabPage
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject HeaderActive { get; } = new AppearanceObject();
        public AppearanceObject HeaderDisabled { get; } = new AppearanceObject();
        public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject();
        public AppearanceObject PageClient { get; } = new AppearanceObject();
    }

    /// <summary>An element of a layout: a rectangle in its parent group with an optional caption.</summary>
    public partial class BaseLayoutItem : Component, ISupportInitialize
    {
        private LayoutVisibility visibility = LayoutVisibility.Always;
        private bool textVisible = true, enabled = true;
        private string text = "";
        private Point location;
        private Size size = new Size(100, 24);

        public string Name { get; set; }
        public object Tag { get; set; }
        public string CustomizationFormText { get; set; }
        public string Text { get => text; set { text = value ?? ""; Changed(); } }
        public bool TextVisible { get => textVisible; set { textVisible = value; Changed(); } }
        public LayoutVisibility Visibility { get => visibility; set { visibility = value; Changed(); } }
        public bool Enabled { get => enabled; set { enabled = value; Changed(); } }
        public Point Location { get => location; set { location = value; LocationSet = true; Changed(); } }
        /// <summary>False while no position was given: such items stack top to bottom in their group.</summary>
        internal bool LocationSet { get; private set; }
        public Size Size { get => size; set { size = value; Changed(); } }
        public int Width { get => size.Width; set => Size = new Size(value, size.Height); }
        public int Height { get => size.Height; set => Size = new Size(size.Width, value); }
        public int X => location.X;
        public int Y => location.Y;
        public Rectangle Bounds => new Rectangle(location, size);
        public Padding Padding { get; set; } = new Padding(2);
        public Padding Spacing { get; set; }
        public Locations TextLocation { get; set; }
        public Size TextSize { get; set; }
        public int TextToControlDistance { get; set; } = 5;
        public TextAlignModeItem TextAlignMode { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        /// <summary>
        /// MinSize and MaxSize are never enforced by the placement code. Of the SizeConstraintsType
        /// values, only SupportHorzAlignment has an effect: it keeps the control's own size.
        /// DevExpress keeps items within their constraints.
        /// </summary>
        public Size MinSize { get; set; }
        public Size MaxSize { get; set; }
        public bool AllowHotTrack { get; set; }
        /// <summary>
        /// Captions are always drawn as plain text here. DevExpress renders HTML tags in them when
        /// this is true.
        /// </summary>
        public bool AllowHtmlStringInCaption { get; set; }
        public bool ShowInCustomizationForm { get; set; } = true;
        public double BestFitWeight { get; set; } = 100;
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
        public LayoutItemImageOptions ImageOptions { get; } = new LayoutItemImageOptions();
        public OptionsTableLayoutItem OptionsTableLayoutItem { get; } = new OptionsTableLayoutItem();
        public OptionsPrintItem OptionsPrint { get; } = new OptionsPrintItem();
        /// <summary>
        /// No tooltips are ever shown from these options in this stub. DevExpress shows them when
        /// the pointer rests on the item or its icon.
        /// </summary>
        public BaseLayoutItemOptionsToolTip OptionsToolTip { get; } = new BaseLayoutItemOptionsToolTip();
        public LayoutGroup Parent { get; internal set; }
        /// <summary>The layout control at the root of this item's group chain.</summary>
        public LayoutControl Owner
        {
            get
            {
                for (var p = this; p != null; p = p.Container) if (p.owner != null) return p.owner;
                return null;
            }
            set => owner = value;
        }
        internal LayoutControl owner;
        /// <summary>The tabbed group that holds this item as one of its pages.</summary>
        internal TabbedGroup TabOwner { get; set; }
        internal BaseLayoutItem Container => (BaseLayoutItem)Parent ?? TabOwner;
        /// <summary>Shown at run time: Visibility Always or OnlyInRuntime.</summary>
        public bool IsHidden => visibility == LayoutVisibility.Never || visibility == LayoutVisibility.OnlyInCustomization;
        public bool Visible => !IsHidden && (Container == null || Container.Visible);

        public void BeginInit() { }
        public void EndInit() { Changed(); }
        protected void Changed() { Owner?.LayoutChanged(); }
    }

    public enum InsertType { Left, Right, Top, Bottom }

    /// <summary>A caption beside a control: the control fills the item's area after the text.</summary>
    public partial class LayoutControlItem : BaseLayoutItem
    {
        private Control control;
        public LayoutControlItem() { }
        public LayoutControlItem(LayoutControl layoutControl, Control control) { this.control = control; layoutControl?.Root.Items.Add(this); }
        public Control Control { get => control; set { control = value; Changed(); } }
        public ContentAlignment ControlAlignment { get; set; } = ContentAlignment.TopLeft;
        public Size ControlMaxSize { get; set; }
        public Size ControlMinSize { get; set; }
        public bool FillControlToClientArea { get; set; } = true;
        public bool TrimClientAreaToControl { get; set; } = true;
        private bool contentVisible = true;
        /// <summary>False hides the item's control while the item keeps its place and caption.</summary>
        public bool ContentVisible { get => contentVisible; set { contentVisible = value; Changed(); } }
        public string ControlName => control?.Name;
    }

    public partial class EmptySpaceItem : LayoutControlItem
    {
        public EmptySpaceItem() { TextVisible = false; }
        public EmptySpaceItem(LayoutControlGroup parent) : this() { parent?.Items.Add(this); }
    }

    public partial class SimpleLabelItem : LayoutControlItem { }

    public partial class SimpleSeparator : BaseLayoutItem
    {
        public SimpleSeparator() { TextVisible = false; }
    }

    /// <summary>The items of a group.</summary>
    public partial class LayoutGroupItemCollection : CollectionBase
    {
        private readonly LayoutGroup owner;
        public LayoutGroupItemCollection(LayoutGroup owner) { this.owner = owner; }
        public BaseLayoutItem this[int index] => (BaseLayoutItem)List[index];
        public BaseLayoutItem this[string name] { get { foreach (BaseLayoutItem i in List) if (i.Name == name) return i; return null; } }
        public int Add(BaseLayoutItem item) { return List.Add(item); }
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) List.Add(i); }
        public bool Contains(BaseLayoutItem item) { return List.Contains(item); }
        public int IndexOf(BaseLayoutItem item) { return List.IndexOf(item); }
        public void Remove(BaseLayoutItem item) { List.Remove(item); }
        public BaseLayoutItem FindByName(string name) { return this[name]; }
        protected override void OnInsertComplete(int index, object value) { ((BaseLayoutItem)value).Parent = owner; owner.NotifyChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((BaseLayoutItem)value).Parent = null; owner.NotifyChanged(); }
        protected override void OnClearComplete() { owner.NotifyChanged(); }
    }

    /// <summary>An item that holds other items (a group or a set of tabs).</summary>
    public partial class LayoutItemContainer : BaseLayoutItem
    {
        public AppearanceObject AppearanceGroup { get; } = new AppearanceObject();
        public LayoutAppearanceTabPage AppearanceTabPage { get; } = new LayoutAppearanceTabPage();
        /// <summary>
        /// Custom header buttons are only stored and never drawn. DevExpress paints them in the
        /// group's caption bar.
        /// </summary>
        public BaseButtonCollection CustomHeaderButtons { get; } = new BaseButtonCollection();
        public GroupStyle GroupStyle { get; set; }
        internal void NotifyChanged() { Changed(); }
    }

    /// <summary>A group of items, drawn with a caption bar and border when GroupBordersVisible.</summary>
    public partial class LayoutGroup : LayoutItemContainer
    {
        private bool groupBordersVisible = true;
        public LayoutGroup() { Items = new LayoutGroupItemCollection(this); Padding = new Padding(10); Size = Size.Empty; }
        public LayoutGroupItemCollection Items { get; }
        public bool GroupBordersVisible { get => groupBordersVisible; set { groupBordersVisible = value; Changed(); } }
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public bool ExpandButtonVisible { get; set; }
        /// <summary>
        /// Expanded and ExpandButtonVisible are only stored, so a collapsed group still shows all
        /// its items and no expand button appears. DevExpress collapses the group and draws the
        /// button.
        /// </summary>
        public bool Expanded { get; set; } = true;
        public bool AllowDrawBackground { get; set; } = true;
        public bool MoveFocusRightToLeft { get; set; }
        public OptionsItemText OptionsItemText { get; } = new OptionsItemText();
        /// <summary>
        /// Caption, background and content images are only stored and never painted. DevExpress
        /// draws them in the group.
        /// </summary>
        public GroupCaptionImageOptions CaptionImageOptions { get; } = new GroupCaptionImageOptions();
        public LayoutItemImageOptions BackgroundImageOptions { get; } = new LayoutItemImageOptions();
        public LayoutItemImageOptions ContentImageOptions { get; } = new LayoutItemImageOptions();
        public int ItemCount => Items.Count;

        public LayoutControlItem AddItem() { var i = new LayoutControlItem(); Items.Add(i); return i; }
        public LayoutControlItem AddItem(string text) { var i = AddItem(); i.Text = text; return i; }
        public LayoutControlItem AddItem(string text, Control control) { var i = new LayoutControlItem { Text = text, Control = control }; Items.Add(i); if (Owner != null && control != null && control.Parent != Owner) Owner.Controls.Add(control); return i; }
        public LayoutControlItem AddItem(BaseLayoutItem item) { Items.Add(item); return item as LayoutControlItem; }
        public LayoutControlGroup AddGroup() { var g = new LayoutControlGroup(); Items.Add(g); return g; }
        public LayoutControlGroup AddGroup(string text) { var g = AddGroup(); g.Text = text; return g; }
        public TabbedControlGroup AddTabbedGroup() { var t = new TabbedControlGroup(); Items.Add(t); return t; }
        public void Clear() { Items.Clear(); }
        public void Remove(BaseLayoutItem item) { Items.Remove(item); }
        public void BeginUpdate() { Owner?.BeginUpdate(); }
        public void EndUpdate() { Owner?.EndUpdate(); }
        /// <summary>
        /// Does nothing here. DevExpress resizes the group's items to fit their controls and
        /// captions.
        /// </summary>
        public void BestFit() { }
    }

    public partial class LayoutControlGroup : LayoutGroup { }

    public partial class LayoutTabPageChangedEventArgs : EventArgs
    {
        public LayoutTabPageChangedEventArgs(LayoutGroup prevPage, LayoutGroup page) { PrevPage = prevPage; Page = page; }
        public LayoutGroup Page { get; private set; }
        public LayoutGroup PrevPage { get; private set; }
    }
    public delegate void LayoutTabPageChangedEventHandler(object sender, LayoutTabPageChangedEventArgs e);
    public partial class LayoutTabPageChangingEventArgs : LayoutTabPageChangedEventArgs
    {
        public LayoutTabPageChangingEventArgs(LayoutGroup prevPage, LayoutGroup page) : base(prevPage, page) { }
        public bool Cancel { get; set; }
    }
    public delegate void LayoutTabPageChangingEventHandler(object sender, LayoutTabPageChangingEventArgs e);

    public partial class TabbedGroupPageCollection : CollectionBase
    {
        private readonly TabbedGroup owner;
        public TabbedGroupPageCollection(TabbedGroup owner) { this.owner = owner; }
        public LayoutGroup this[int index] => (LayoutGroup)List[index];
        public int Add(LayoutGroup page) { return List.Add(page); }
        public void AddRange(BaseLayoutItem[] pages) { foreach (var p in pages) List.Add(p); }
        public int IndexOf(LayoutGroup page) { return List.IndexOf(page); }
        public bool Contains(LayoutGroup page) { return List.Contains(page); }
        public void Remove(LayoutGroup page) { List.Remove(page); }
        public void Insert(int index, LayoutGroup page) { List.Insert(index, page); }
        protected override void OnValidate(object value) { if (!(value is LayoutGroup)) throw new ArgumentException("A tab page is a LayoutControlGroup."); }
        protected override void OnInsertComplete(int index, object value) { ((BaseLayoutItem)value).TabOwner = owner; if (owner.SelectedTabPage == null) owner.SelectedTabPage = (LayoutGroup)value; owner.NotifyChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((BaseLayoutItem)value).TabOwner = null; owner.NotifyChanged(); }
    }

    /// <summary>Pages of items, one shown at a time under a row of tab headers.</summary>
    public partial class TabbedGroup : LayoutItemContainer
    {
        private LayoutGroup selected;
        public TabbedGroup() { TabPages = new TabbedGroupPageCollection(this); Padding = new Padding(10); }
        public TabbedGroupPageCollection TabPages { get; }
        public DefaultBoolean ShowTabHeader { get; set; }
        /// <summary>
        /// MultiLine is ignored, and tab headers always stay on one row even when wider than the
        /// group. DevExpress wraps them onto several rows.
        /// </summary>
        public bool MultiLine { get; set; }
        public event LayoutTabPageChangedEventHandler SelectedPageChanged;
        public event LayoutTabPageChangingEventHandler SelectedPageChanging;

        public LayoutGroup SelectedTabPage
        {
            get => selected;
            set
            {
                if (selected == value) return;
                var ch = new LayoutTabPageChangingEventArgs(selected, value);
                SelectedPageChanging?.Invoke(this, ch);
                if (ch.Cancel) return;
                var prev = selected; selected = value;
                Changed();
                SelectedPageChanged?.Invoke(this, new LayoutTabPageChangedEventArgs(prev, value));
            }
        }
        public int SelectedTabPageIndex
        {
            get => selected == null ? -1 : TabPages.IndexOf(selected);
            set { if (value >= 0 && value < TabPages.Count) SelectedTabPage = TabPages[value]; }
        }
        public LayoutControlGroup AddTabPage() { var p = new LayoutControlGroup(); TabPages.Add(p); return p; }
        public LayoutControlGroup AddTabPage(string text) { var p = AddTabPage(); p.Text = text; return p; }
    }

    public partial class TabbedControlGroup : TabbedGroup { }

    public partial class OptionsView
    {
        public bool ShareLookAndFeelWithChildren { get; set; } = true;
        public bool UseDefaultDragAndDropRendering { get; set; } = true;
        public bool AlwaysScrollActiveControlIntoView { get; set; } = true;
        public bool DrawItemBorders { get; set; }
        /// <summary>
        /// This option is never read. A borderless group's indent depends only on its own
        /// EnableIndentsWithoutBorders, where anything but False indents, whereas DevExpress
        /// resolves Default from this setting.
        /// </summary>
        public bool EnableIndentsInGroupsWithoutBorders { get; set; }
        public bool HighlightFocusedItem { get; set; }
        /// <summary>
        /// IsReadOnly is not applied to the hosted editors. DevExpress makes the layout's editors
        /// read-only when it is True.
        /// </summary>
        public DefaultBoolean IsReadOnly { get; set; }
        public bool AllowHotTrack { get; set; }
        public bool UseParentAutoScaleFactor { get; set; }
        public bool RightToLeftMirroringApplied { get; set; }
    }
    public partial class OptionsFocus
    {
        /// <summary>
        /// The layout never sets its controls' tab order. DevExpress orders tabbing by item
        /// position when EnableAutoTabOrder is true.
        /// </summary>
        public bool EnableAutoTabOrder { get; set; } = true;
        public bool AllowFocusTabbedGroups { get; set; } = true;
        public bool AllowFocusGroups { get; set; } = true;
        public bool AllowFocusControlOnLabelClick { get; set; }
        public bool ActivateSelectedControlOnGotFocus { get; set; } = true;
    }
    public partial class OptionsCustomizationForm
    {
        public Rectangle DesignTimeCustomizationFormPositionAndSize { get; set; }
        public bool ShowPropertyGrid { get; set; }
        public bool ShowLayoutTreeView { get; set; } = true;
        public bool EnableUndoManager { get; set; } = true;
    }

    /// <summary>Every item of a layout control.</summary>
    public partial class ReadOnlyItemCollection : ReadOnlyCollectionBase
    {
        public BaseLayoutItem this[int index] => (BaseLayoutItem)InnerList[index];
        internal void Set(IEnumerable<BaseLayoutItem> items) { InnerList.Clear(); foreach (var i in items) InnerList.Add(i); }
        public BaseLayoutItem FindByName(string name) { foreach (BaseLayoutItem i in InnerList) if (i.Name == name) return i; return null; }
    }

    public partial class HiddenItemsCollection : CollectionBase
    {
        public BaseLayoutItem this[int index] => (BaseLayoutItem)List[index];
        public int Add(BaseLayoutItem item) { return List.Add(item); }
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) List.Add(i); }
        public bool Contains(BaseLayoutItem item) { return List.Contains(item); }
        public void Remove(BaseLayoutItem item) { List.Remove(item); }
    }

    /// <summary>Places each item's control inside its group and draws captions, group frames and tab headers.</summary>
    public partial class LayoutControl : Control, ISupportInitialize, IStyleController
    {
        private LayoutControlGroup root;
        private int updateCount;
        private bool dirty = true;
        private readonly List<KeyValuePair<Rectangle, TabbedGroup>> tabHeaders = new List<KeyValuePair<Rectangle, TabbedGroup>>();
        private readonly List<Action<Graphics>> painters = new List<Action<Graphics>>();
        private const int CaptionHeight = 20, TabHeaderHeight = 24;

        public LayoutControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.ContainerControl, true);
            Root = new LayoutControlGroup { Name = "Root", GroupBordersVisible = false, TextVisible = false };
        }
        public LayoutControl(bool createDefaultRoot) : this() { }

        public LayoutControlGroup Root { get => root; set { if (root != null) root.owner = null; root = value; if (root != null) { root.owner = this; root.Parent = null; } LayoutChanged(); } }
        public ReadOnlyItemCollection Items { get { var r = new ReadOnlyItemCollection(); r.Set(AllItems(root)); return r; } }
        public HiddenItemsCollection HiddenItems { get; } = new HiddenItemsCollection();
        public LayoutAppearance Appearance => appearance;
        AppearanceObject IStyleController.Appearance => appearance.Control;
        private readonly LayoutAppearance appearance = new LayoutAppearance();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public OptionsView OptionsView { get; } = new OptionsView();
        public OptionsFocus OptionsFocus { get; } = new OptionsFocus();
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        /// <summary>
        /// Only stored: there is no runtime customization menu or form. DevExpress lets the user
        /// rearrange items when AllowCustomization is true.
        /// </summary>
        public bool AllowCustomization { get; set; }
        public CustomizationModes CustomizationMode { get; set; }
        public object MenuManager { get; set; }
        /// <summary>
        /// Only stored: no scroll bars ever appear, and content larger than the control is cut off.
        /// DevExpress scrolls the layout instead.
        /// </summary>
        public bool AutoScroll { get; set; }
        [Browsable(true)] public override string Text { get => base.Text; set => base.Text = value; }
        /// <summary>
        /// ItemAdded and ItemRemoved are never raised in this stub. DevExpress raises them as items
        /// enter or leave the layout.
        /// </summary>
        public event EventHandler ItemAdded;
        public event EventHandler ItemRemoved;

        public void BeginInit() { updateCount++; }
        public void EndInit() { if (--updateCount <= 0) { updateCount = 0; LayoutChanged(); } }
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { EndInit(); }
        /// <summary>
        /// Only lays the items out again at their stored sizes. DevExpress resizes items to fit
        /// their controls and captions.
        /// </summary>
        public void BestFit() { LayoutChanged(); }
        /// <summary>
        /// ShowCustomizationForm, HideCustomizationForm and RestoreDefaultLayout have empty bodies
        /// here. DevExpress opens or closes the customization form and restores the layout as it
        /// was before customization.
        /// </summary>
        public void ShowCustomizationForm() { }
        public void HideCustomizationForm() { }
        public void RestoreDefaultLayout() { }
        public new void Refresh() { dirty = true; PerformItemsLayout(); base.Refresh(); }

        internal void LayoutChanged() { dirty = true; if (updateCount == 0 && IsHandleCreated) PerformItemsLayout(); Invalidate(); }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); PerformItemsLayout(); }
        protected override void OnLayout(LayoutEventArgs e) { base.OnLayout(e); if (updateCount == 0) PerformItemsLayout(); }
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); dirty = true; }
        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); dirty = true; }

        private static IEnumerable<BaseLayoutItem> AllItems(BaseLayoutItem item)
        {
            if (item == null) yield break;
            yield return item;
            if (item is LayoutGroup g) foreach (BaseLayoutItem c in g.Items) foreach (var x in AllItems(c)) yield return x;
            if (item is TabbedGroup t) foreach (LayoutGroup p in t.TabPages) foreach (var x in AllItems(p)) yield return x;
        }

        public LayoutControlItem GetItemByControl(Control control)
        {
            foreach (var i in AllItems(root)) if (i is LayoutControlItem li && li.Control == control) return li;
            return null;
        }

        /// <summary>Places every control: hidden ones (Visibility Never, unselected tab) are hidden, the rest fill their item.</summary>
        private bool placing;
        public void PerformItemsLayout()
        {
            if (root == null || updateCount > 0 || placing) return;
            placing = true;
            try { PlaceAll(); } finally { placing = false; }
        }

        private void PlaceAll()
        {
            dirty = false;
            tabHeaders.Clear(); painters.Clear();
            var shown = new HashSet<Control>();
            var area = ClientRectangle;
            var rootSize = root.Size;
            // The root fills the control; its own design size gives the stretch of items that touch its right or bottom edge.
            PlaceGroup(root, area, rootSize.IsEmpty ? area.Size : rootSize, shown);
            foreach (var i in AllItems(root))
                if (i is LayoutControlItem li && li.Control != null && !shown.Contains(li.Control)) li.Control.Visible = false;
            Invalidate();
        }

        private static Rectangle Stretch(Rectangle designed, Size designArea, Rectangle actual)
        {
            int dx = actual.Width - designArea.Width, dy = actual.Height - designArea.Height;
            var r = new Rectangle(actual.X + designed.X, actual.Y + designed.Y, designed.Width, designed.Height);
            if (designed.Right >= designArea.Width - 1) r.Width = Math.Max(0, r.Width + dx);
            if (designed.Bottom >= designArea.Height - 1) r.Height = Math.Max(0, r.Height + dy);
            return r;
        }

        private void PlaceGroup(LayoutGroup g, Rectangle bounds, Size designBounds, HashSet<Control> shown, bool isTabPage = false)
        {
            var content = bounds;
            var designContent = designBounds;
            if (g.GroupBordersVisible && !isTabPage)
            {
                int cap = g.TextVisible ? CaptionHeight : 2;
                var frame = bounds; string caption = g.Text; var app = g.AppearanceGroup;
                painters.Add(gr => DrawGroupFrame(gr, frame, caption, cap, app, g.TextVisible));
                content = new Rectangle(bounds.X + 2, bounds.Y + cap, bounds.Width - 4, bounds.Height - cap - 2);
                designContent = new Size(designBounds.Width - 4, designBounds.Height - cap - 2);
            }
            if (!isTabPage && (g.GroupBordersVisible || g.EnableIndentsWithoutBorders != DefaultBoolean.False || g.Parent == null))
            {
                content = g.Padding.Deflate(content);
                designContent = new Size(designContent.Width - g.Padding.Width, designContent.Height - g.Padding.Height);
            }
            var items = new List<BaseLayoutItem>();
            foreach (BaseLayoutItem item in g.Items) if (!item.IsHidden) items.Add(item);
            if (items.Count > 0 && items.TrueForAll(i => !i.LocationSet)) { PlaceStacked(items, content, shown); return; }
            foreach (var item in items)
            {
                var r = Stretch(item.Bounds, designContent, content);
                PlaceItem(item, r, shown);
            }
        }

        /// <summary>Items given no position: one below the other across the group's width, their captions in one column;
        /// an item's height is its control's, groups, tabs and empty space share what is left.</summary>
        private void PlaceStacked(List<BaseLayoutItem> items, Rectangle content, HashSet<Control> shown)
        {
            var heights = new int[items.Count];
            int used = 0, fillers = 0, textWidth = 0;
            for (int k = 0; k < items.Count; k++)
            {
                var item = items[k];
                if (item is LayoutGroup || item is TabbedGroup || item is EmptySpaceItem) { heights[k] = -1; fillers++; continue; }
                int h = item.Height;
                if (item is LayoutControlItem li)
                {
                    if (li.Control != null) h = li.Control.Height + li.Padding.Height;
                    if (li.TextVisible && (li.TextLocation == Locations.Default || li.TextLocation == Locations.Left))
                        textWidth = Math.Max(textWidth, TextRenderer.MeasureText(li.Text ?? "", li.AppearanceItemCaption.Font ?? Font).Width);
                    if (li.TextVisible && (li.TextLocation == Locations.Top || li.TextLocation == Locations.Bottom))
                        h += TextRenderer.MeasureText(li.Text ?? "", li.AppearanceItemCaption.Font ?? Font).Height + li.TextToControlDistance;
                }
                heights[k] = h;
                used += h;
            }
            int rest = Math.Max(0, content.Height - used);
            int y = content.Y;
            for (int k = 0; k < items.Count; k++)
            {
                int h = heights[k] >= 0 ? heights[k] : rest / fillers;
                PlaceItem(items[k], new Rectangle(content.X, y, content.Width, h), shown, textWidth);
                y += h;
            }
        }

        private void PlaceItem(BaseLayoutItem item, Rectangle r, HashSet<Control> shown, int textColumn = 0)
        {
            if (item is LayoutGroup lg) { PlaceGroup(lg, r, lg.Size.IsEmpty ? r.Size : lg.Size, shown); return; }
            if (item is TabbedGroup tg) { PlaceTabs(tg, r, shown); return; }
            if (item is SimpleSeparator) { var rr = r; painters.Add(gr => { using (var p = new Pen(SystemColors.ControlDark)) if (rr.Width >= rr.Height) gr.DrawLine(p, rr.Left, rr.Top + rr.Height / 2, rr.Right, rr.Top + rr.Height / 2); else gr.DrawLine(p, rr.Left + rr.Width / 2, rr.Top, rr.Left + rr.Width / 2, rr.Bottom); }); return; }
            if (!(item is LayoutControlItem li)) return;
            var inner = item.Padding.Deflate(r);
            if (li.TextVisible && !(li is EmptySpaceItem))
            {
                var font = li.AppearanceItemCaption.Font ?? Font;
                var ts = li.TextSize.Width > 0 && li.TextAlignMode == TextAlignModeItem.CustomSize ? li.TextSize : TextRenderer.MeasureText(li.Text ?? "", font);
                if (li.TextSize.Width > ts.Width) ts = new Size(li.TextSize.Width, Math.Max(ts.Height, li.TextSize.Height));
                if (textColumn > ts.Width) ts.Width = textColumn;
                Rectangle textRect;
                int gap = li.TextToControlDistance;
                switch (li.TextLocation)
                {
                    case Locations.Top: textRect = new Rectangle(inner.X, inner.Y, inner.Width, ts.Height); inner = new Rectangle(inner.X, inner.Y + ts.Height + gap, inner.Width, Math.Max(0, inner.Height - ts.Height - gap)); break;
                    case Locations.Bottom: textRect = new Rectangle(inner.X, inner.Bottom - ts.Height, inner.Width, ts.Height); inner.Height = Math.Max(0, inner.Height - ts.Height - gap); break;
                    case Locations.Right: textRect = new Rectangle(inner.Right - ts.Width, inner.Y, ts.Width, inner.Height); inner.Width = Math.Max(0, inner.Width - ts.Width - gap); break;
                    default: textRect = new Rectangle(inner.X, inner.Y, ts.Width, inner.Height); inner = new Rectangle(inner.X + ts.Width + gap, inner.Y, Math.Max(0, inner.Width - ts.Width - gap), inner.Height); break;
                }
                string text = li.Text; var app = li.AppearanceItemCaption; bool enabled = li.Enabled;
                if (li is SimpleLabelItem) textRect = item.Padding.Deflate(r);
                painters.Add(gr => TextRenderer.DrawText(gr, text, app.Font ?? Font, textRect, !enabled ? SystemColors.GrayText : app.ForeColor.IsEmpty ? ForeColor : app.ForeColor,
                    app.TextOptions.ToFormatFlags() | (li.TextLocation == Locations.Top ? TextFormatFlags.Default : TextFormatFlags.VerticalCenter) | TextFormatFlags.EndEllipsis));
            }
            var c = li.Control;
            if (c == null) return;
            if (c.Parent != this && c.Parent == null) Controls.Add(c);
            var target = inner;
            if (!li.FillControlToClientArea || li.SizeConstraintsType == SizeConstraintsType.SupportHorzAlignment)
            {
                var s = c.Size;
                target = new Rectangle(inner.X, inner.Y, Math.Min(s.Width, inner.Width), Math.Min(s.Height, inner.Height));
            }
            else if (c is BaseEdit && !(c is MemoEdit) && !(c is RadioGroup) && !(c is PictureEdit) && c.Height > 0)
                target = new Rectangle(inner.X, inner.Y, inner.Width, Math.Min(inner.Height, Math.Max(c.Height, 20)));
            c.Bounds = target;
            if (!li.Enabled) c.Enabled = false;
            if (!li.ContentVisible) return;
            c.Visible = true;
            shown.Add(c);
        }

        private void PlaceTabs(TabbedGroup tg, Rectangle r, HashSet<Control> shown)
        {
            bool header = tg.ShowTabHeader != DefaultBoolean.False;
            var bodyTop = r.Y + (header ? TabHeaderHeight : 0);
            if (header)
            {
                int x = r.X;
                foreach (LayoutGroup page in tg.TabPages)
                {
                    if (page.IsHidden) continue;
                    var font = tg.AppearanceTabPage.Header.Font ?? Font;
                    int w = TextRenderer.MeasureText(page.Text ?? "", font).Width + 16;
                    var hr = new Rectangle(x, r.Y, w, TabHeaderHeight);
                    tabHeaders.Add(new KeyValuePair<Rectangle, TabbedGroup>(hr, tg));
                    bool active = page == tg.SelectedTabPage; string t = page.Text;
                    var app = active ? tg.AppearanceTabPage.HeaderActive : tg.AppearanceTabPage.Header;
                    var fallback = tg.AppearanceTabPage.Header;
                    painters.Add(gr =>
                    {
                        var back = !app.BackColor.IsEmpty ? app.BackColor : !fallback.BackColor.IsEmpty ? fallback.BackColor : active ? SystemColors.Window : SystemColors.Control;
                        using (var b = new SolidBrush(back)) gr.FillRectangle(b, hr);
                        gr.DrawRectangle(SystemPens.ControlDark, hr.X, hr.Y, hr.Width - 1, hr.Height - (active ? 0 : 1));
                        TextRenderer.DrawText(gr, t, app.Font ?? fallback.Font ?? Font, hr, app.ForeColor.IsEmpty ? ForeColor : app.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
                    });
                    x += w;
                }
                var body = new Rectangle(r.X, bodyTop, r.Width, r.Bottom - bodyTop);
                painters.Add(gr => gr.DrawRectangle(SystemPens.ControlDark, body.X, body.Y, body.Width - 1, body.Height - 1));
            }
            var page0 = tg.SelectedTabPage;
            if (page0 == null || page0.IsHidden) return;
            var content = tg.Padding.Deflate(new Rectangle(r.X, bodyTop, r.Width, r.Bottom - bodyTop));
            PlaceGroup(page0, content, page0.Size.IsEmpty ? content.Size : page0.Size, shown, true);
        }

        private void DrawGroupFrame(Graphics g, Rectangle frame, string caption, int cap, AppearanceObject app, bool showCaption)
        {
            if (!app.BackColor.IsEmpty) using (var b = new SolidBrush(app.BackColor)) g.FillRectangle(b, frame);
            g.DrawRectangle(SystemPens.ControlDark, frame.X, frame.Y, frame.Width - 1, frame.Height - 1);
            if (!showCaption) return;
            var cr = new Rectangle(frame.X + 1, frame.Y + 1, frame.Width - 2, cap - 1);
            using (var b = new SolidBrush(SystemColors.ControlLight)) g.FillRectangle(b, cr);
            TextRenderer.DrawText(g, caption, app.Font ?? Font, new Rectangle(cr.X + 4, cr.Y, cr.Width - 4, cr.Height), app.ForeColor.IsEmpty ? ForeColor : app.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (dirty) PerformItemsLayout();
            foreach (var p in painters) p(e.Graphics);
        }

        /// <summary>A click on a tab header shows that page.</summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            foreach (var h in tabHeaders)
            {
                if (!h.Key.Contains(e.Location)) continue;
                var tg = h.Value; int x = h.Key.X;
                int idx = 0;
                foreach (var k in tabHeaders) { if (k.Value != tg) continue; if (k.Key == h.Key) break; idx++; }
                int visible = -1;
                foreach (LayoutGroup p in tg.TabPages) { if (p.IsHidden) continue; visible++; if (visible == idx) { tg.SelectedTabPage = p; break; } }
                return;
            }
        }
    }

    public partial class LayoutAppearance
    {
        public AppearanceObject Control { get; } = new AppearanceObject();
    }
}

namespace DevExpress.XtraDataLayout
{
    /// <summary>A layout control bound to a data source.</summary>
    public partial class DataLayoutControl : DevExpress.XtraLayout.LayoutControl
    {
        /// <summary>
        /// DataSource and DataMember are only stored, and nothing is bound to them here. DevExpress
        /// binds the editors it creates for the source's fields.
        /// </summary>
        public object DataSource { get; set; }
        public string DataMember { get; set; }
    }
}
