// Stand-in for the DevExpress tile control (TileControl, TileGroup, TileItem, elements): a self-painted control of clickable tiles.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public enum TileControlHitTest { None, Item, Group, GroupCaption, LeftScrollButton, RightScrollButton, Control }
    public enum TileControlImageToTextAlignment { Default, None, Left, Top, Right, Bottom }
    public enum TileControlLayoutMode { Default, List, Adaptive }
    public enum TileControlScrollMode { Default, None, ScrollBar, ScrollButtons, Smooth, TouchScrollAndButtons }
    public enum TileItemBorderVisibility { Auto, Always, Never }
    public enum TileItemCheckMode { Default, None, Single, Multiple }
    public enum TileItemContentAlignment { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Manual, TopLeftExtend, MiddleLeftExtend, BottomLeftExtend, TopRightExtend, MiddleRightExtend, BottomRightExtend }
    public enum TileItemImageScaleMode { Default, NoScale, Stretch, StretchHorizontal, StretchVertical, ZoomInside, ZoomOutside, Squeeze, Clip, FitSize }
    public enum TileItemSize { Default, Small, Medium, Wide, Large }
    public enum TileControlPaintStyles { Default, Light }

    /// <summary>Appearances of a tile (or element) in each of its states.</summary>
    public partial class TileItemAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Selected { get; } = new AppearanceObject();
        public AppearanceObject Focused { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
    }

    public partial class TileItemImageOptions : ImageOptionsBase
    {
        public TileItemContentAlignment ImageAlignment { get; set; }
        public TileItemImageScaleMode ImageScaleMode { get; set; }
        public Size ImageSize { get; set; }
        public Point ImageLocation { get; set; }
        public TileControlImageToTextAlignment ImageToTextAlignment { get; set; }
        public int ImageToTextIndent { get; set; } = -1;
    }

    /// <summary>A text or image drawn on a tile.</summary>
    public partial class TileItemElement
    {
        public TileItemElement() { }
        public string Text { get; set; } = "";
        public TileItemAppearances Appearance { get; } = new TileItemAppearances();
        public TileItemImageOptions ImageOptions { get; } = new TileItemImageOptions();
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public TileItemContentAlignment ImageAlignment { get => ImageOptions.ImageAlignment; set => ImageOptions.ImageAlignment = value; }
        public TileItemImageScaleMode ImageScaleMode { get => ImageOptions.ImageScaleMode; set => ImageOptions.ImageScaleMode = value; }
        public Size ImageSize { get => ImageOptions.ImageSize; set => ImageOptions.ImageSize = value; }
        public Point ImageLocation { get => ImageOptions.ImageLocation; set => ImageOptions.ImageLocation = value; }
        public TileControlImageToTextAlignment ImageToTextAlignment { get => ImageOptions.ImageToTextAlignment; set => ImageOptions.ImageToTextAlignment = value; }
        public TileItemContentAlignment TextAlignment { get; set; }
        public Point TextLocation { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public bool TextVisible { get; set; } = true;
        public bool ImageVisible { get; set; } = true;
        public int MaxWidth { get; set; }
        public int ColumnIndex { get; set; }
        public int RowIndex { get; set; }
        public object Tag { get; set; }
        public override string ToString() { return Text; }
    }

    public partial class TileItemElementCollection : CollectionBase
    {
        public TileItemElement this[int index] => (TileItemElement)List[index];
        public int Add(TileItemElement element) { return List.Add(element); }
        public void AddRange(TileItemElement[] elements) { foreach (var e in elements) List.Add(e); }
        public void Insert(int index, TileItemElement element) { List.Insert(index, element); }
        public void Remove(TileItemElement element) { List.Remove(element); }
        public int IndexOf(TileItemElement element) { return List.IndexOf(element); }
    }

    public partial class TileItemEventArgs : EventArgs
    {
        public TileItemEventArgs() { }
        public TileItemEventArgs(TileItem item) { Item = item; }
        public TileItem Item { get; set; }
    }
    public delegate void TileItemClickEventHandler(object sender, TileItemEventArgs e);


    /// <summary>A tile: elements of text and image; clicking it raises ItemClick on it and on its control.</summary>
    public partial class TileItem : Component
    {
        private bool isChecked, visible = true, enabled = true;
        public TileItem() { }
        public string Name { get; set; }
        public int Id { get; set; }
        public object Tag { get; set; }
        public TileItemElementCollection Elements { get; } = new TileItemElementCollection();
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
        public TileItemSize ItemSize { get; set; } = TileItemSize.Default;
        public TileItemContentAlignment TextAlignment { get; set; }
        public TileItemBorderVisibility BorderVisibility { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public TileItemImageOptions ImageOptions { get; } = new TileItemImageOptions();
        public Image BackgroundImage { get; set; }
        public TileItemImageScaleMode BackgroundImageScaleMode { get; set; }
        public DefaultBoolean AllowHtmlText { get; set; }
        public Padding Padding { get; set; }
        public int RowCount { get; set; } = 1;
        public int ColumnCount { get; set; } = 1;
        public bool ShowItemShadow { get; set; }
        public TileGroup Group { get; internal set; }
        public TileControl Control => Group?.Control;
        public event TileItemClickEventHandler ItemClick;
        public event TileItemClickEventHandler ItemPress;
        public event EventHandler CheckedChanged;

        /// <summary>The first element's text.</summary>
        public string Text
        {
            get => Elements.Count > 0 ? Elements[0].Text : "";
            set { if (Elements.Count == 0) Elements.Add(new TileItemElement()); Elements[0].Text = value; Control?.Invalidate(); }
        }
        public Image Image { get => ImageOptions.Image; set { ImageOptions.Image = value; Control?.Invalidate(); } }
        public TileItemContentAlignment ImageAlignment { get => ImageOptions.ImageAlignment; set { ImageOptions.ImageAlignment = value; Control?.Invalidate(); } }
        public TileItemImageScaleMode ImageScaleMode { get => ImageOptions.ImageScaleMode; set { ImageOptions.ImageScaleMode = value; Control?.Invalidate(); } }
        public bool Checked
        {
            get => isChecked;
            set { if (isChecked == value) return; isChecked = value; Control?.OnItemCheckedChanged(this); CheckedChanged?.Invoke(this, EventArgs.Empty); Control?.Invalidate(); }
        }
        public bool Visible { get => visible; set { visible = value; Control?.LayoutChanged(); } }
        public bool Enabled { get => enabled; set { enabled = value; Control?.Invalidate(); } }

        protected internal virtual void OnItemClick(TileItemEventArgs e)
        {
            ItemClick?.Invoke(this, e);
            Control?.RaiseItemClick(e);
        }
        protected internal virtual void OnItemPress(TileItemEventArgs e) { ItemPress?.Invoke(this, e); Control?.RaiseItemPress(e); }
    }

    public partial class TileItemCollection : CollectionBase
    {
        private readonly TileGroup owner;
        public TileItemCollection(TileGroup owner) { this.owner = owner; }
        public TileItem this[int index] => (TileItem)List[index];
        public int Add(TileItem item) { return List.Add(item); }
        public void AddRange(TileItem[] items) { foreach (var i in items) List.Add(i); }
        public void Insert(int index, TileItem item) { List.Insert(index, item); }
        public void Remove(TileItem item) { List.Remove(item); }
        public int IndexOf(TileItem item) { return List.IndexOf(item); }
        public bool Contains(TileItem item) { return List.Contains(item); }
        protected override void OnInsertComplete(int index, object value) { ((TileItem)value).Group = owner; owner.Control?.LayoutChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((TileItem)value).Group = null; owner.Control?.LayoutChanged(); }
        protected override void OnClear() { foreach (TileItem i in List) i.Group = null; }
        protected override void OnClearComplete() { owner.Control?.LayoutChanged(); }
    }

    /// <summary>A group of tiles with an optional caption.</summary>
    public partial class TileGroup : Component
    {
        private bool visible = true;
        private string text = "";
        public TileGroup() { Items = new TileItemCollection(this); }
        public string Name { get; set; }
        public object Tag { get; set; }
        public string Text { get => text; set { text = value ?? ""; Control?.LayoutChanged(); } }
        public bool Visible { get => visible; set { visible = value; Control?.LayoutChanged(); } }
        public TileItemCollection Items { get; }
        public TileControl Control { get; internal set; }
    }

    public partial class TileGroupCollection : CollectionBase
    {
        private readonly TileControl owner;
        public TileGroupCollection(TileControl owner) { this.owner = owner; }
        public TileGroup this[int index] => (TileGroup)List[index];
        public TileGroup this[string name] { get { foreach (TileGroup g in List) if (g.Name == name) return g; return null; } }
        public int Add(TileGroup group) { return List.Add(group); }
        public void AddRange(TileGroup[] groups) { foreach (var g in groups) List.Add(g); }
        public void Insert(int index, TileGroup group) { List.Insert(index, group); }
        public void Remove(TileGroup group) { List.Remove(group); }
        public int IndexOf(TileGroup group) { return List.IndexOf(group); }
        public bool Contains(TileGroup group) { return List.Contains(group); }
        protected override void OnInsertComplete(int index, object value) { ((TileGroup)value).Control = owner; owner.LayoutChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((TileGroup)value).Control = null; owner.LayoutChanged(); }
        protected override void OnClear() { foreach (TileGroup g in List) g.Control = null; }
        protected override void OnClearComplete() { owner.LayoutChanged(); }
    }

    public partial class TileControlAdaptiveLayoutOptions
    {
        public Size ItemMinSize { get; set; } = new Size(100, 100);
    }

    /// <summary>The placed bounds of one tile.</summary>
    public partial class TileItemViewInfo
    {
        public TileItemViewInfo(TileItem item, Rectangle bounds) { Item = item; Bounds = bounds; }
        public TileItem Item { get; private set; }
        public Rectangle Bounds { get; internal set; }
        public Rectangle OuterBounds => Bounds;
        public bool IsChecked => Item.Checked;
    }

    public partial class TileGroupViewInfo
    {
        public TileGroupViewInfo(TileGroup group) { Group = group; }
        public TileGroup Group { get; private set; }
        public List<TileItemViewInfo> Items { get; } = new List<TileItemViewInfo>();
        public Rectangle Bounds { get; internal set; }
    }

    /// <summary>Where the tiles sit and how far the view is scrolled.</summary>
    public partial class TileControlViewInfo
    {
        private readonly TileControl owner;
        public TileControlViewInfo(TileControl owner) { this.owner = owner; }
        public List<TileGroupViewInfo> Groups { get; } = new List<TileGroupViewInfo>();
        public int Offset => owner.Position;
        /// <summary>The largest scroll offset: the content's extent beyond the visible area.</summary>
        internal int MaxOffset { get; set; }
        public void SetPosition(int position) { owner.Position = position; }
        public TileItemViewInfo FindItem(TileItem item)
        {
            foreach (var g in Groups) foreach (var i in g.Items) if (i.Item == item) return i;
            return null;
        }
    }

    public partial class TileControlHitInfo
    {
        public TileControlHitTest HitTest { get; internal set; }
        public Point HitPoint { get; internal set; }
        public TileItemViewInfo ItemInfo { get; internal set; }
        public TileGroupViewInfo GroupInfo { get; internal set; }
        public TileItem Item => ItemInfo?.Item;
        public TileGroup Group => GroupInfo?.Group;
        public bool InItem => HitTest == TileControlHitTest.Item;
    }

    public partial interface ITileControl
    {
        TileControlViewInfo ViewInfo { get; }
        TileGroupCollection Groups { get; }
    }

    /// <summary>Tiles in groups, laid out in a flow along the orientation and scrolled by Position.</summary>
    public partial class TileControl : Control, ITileControl, ISupportInitialize
    {
        private TileControlViewInfo viewInfo;
        private int position;
        private TileItem hot, pressed;
        private bool layoutDirty = true;
        private int initCount;
        private readonly ToolTip tip = new ToolTip();

        public TileControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.Selectable, true);
            Groups = new TileGroupCollection(this);
            BackColor = Color.White;
        }

        /// <summary>Makes the object that holds the placed groups and tiles; a tile bar makes its own kind.</summary>
        protected virtual TileControlViewInfo CreateViewInfo() { return new TileControlViewInfo(this); }

        public TileGroupCollection Groups { get; }
        public TileControlViewInfo ViewInfo { get { EnsureLayout(); return Info; } }
        private TileControlViewInfo Info => viewInfo ?? (viewInfo = CreateViewInfo());
        TileControlViewInfo ITileControl.ViewInfo => ViewInfo;
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
        public AppearanceObject AppearanceText { get; } = new AppearanceObject();
        public AppearanceObject AppearanceGroupText { get; } = new AppearanceObject();
        /// <summary>
        /// LookAndFeel is never read when painting in this stub. The DevExpress control paints
        /// tiles, captions and backgrounds from the active skin.
        /// </summary>
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public TileControlAdaptiveLayoutOptions OptionsAdaptiveLayout { get; } = new TileControlAdaptiveLayoutOptions();
        /// <summary>
        /// AllowDrag is only stored; no mouse handler here moves a tile. The DevExpress control
        /// lets the user drag tiles to reorder them when this is true.
        /// </summary>
        public bool AllowDrag { get; set; }
        public bool AllowItemHover { get; set; } = true;
        public bool AllowSelectedItem { get; set; }
        public TileItemCheckMode ItemCheckMode { get; set; }
        public TileItemContentAlignment ItemImageAlignment { get; set; }
        /// <summary>
        /// Adaptive lays tiles out exactly like Default here, and OptionsAdaptiveLayout is never
        /// read. In DevExpress, adaptive mode sizes tiles from those options.
        /// </summary>
        public TileControlLayoutMode LayoutMode { get; set; }
        /// <summary>
        /// ScrollMode is only stored in this stub. No scroll bar or scroll buttons are ever drawn,
        /// and the view scrolls only through the mouse wheel or by setting Position. The DevExpress
        /// control shows scroll buttons or a scroll bar according to this mode.
        /// </summary>
        public TileControlScrollMode ScrollMode { get; set; }
        public Orientation Orientation { get => orientation; set { orientation = value; LayoutChanged(); } }
        private Orientation orientation = Orientation.Horizontal;
        public int ItemSize { get => itemSize; set { itemSize = value; LayoutChanged(); } }
        private int itemSize = 120;
        public int IndentBetweenItems { get => indentItems; set { indentItems = value; LayoutChanged(); } }
        private int indentItems = 12;
        public int IndentBetweenGroups { get => indentGroups; set { indentGroups = value; LayoutChanged(); } }
        private int indentGroups = 56;
        public Padding ItemPadding { get; set; } = new Padding(8);
        public int MaxId { get; set; }
        public int RowCount { get; set; } = 5;
        public int ColumnCount { get; set; }
        public bool ShowText { get; set; }
        public bool ShowGroupText { get; set; }
        public TileItem SelectedItem { get; set; }
        public HorzAlignment HorizontalContentAlignment { get; set; }
        public VertAlignment VerticalContentAlignment { get; set; }
        public Size DragSize { get; set; }
        [Browsable(true)] public override string Text { get => base.Text; set => base.Text = value; }

        public event TileItemClickEventHandler ItemClick;
        public event TileItemClickEventHandler ItemPress;

        internal void RaiseItemClick(TileItemEventArgs e) { ItemClick?.Invoke(this, e); }
        internal void RaiseItemPress(TileItemEventArgs e) { ItemPress?.Invoke(this, e); }
        internal void OnItemCheckedChanged(TileItem item)
        {
            if (item.Checked && ItemCheckMode == TileItemCheckMode.Single)
                foreach (TileGroup g in Groups) foreach (TileItem i in g.Items) if (i != item && i.Checked) i.Checked = false;
        }

        /// <summary>The scroll offset along the orientation, kept within 0..MaxOffset.</summary>
        public int Position
        {
            get => position;
            set { EnsureLayout(); int p = Math.Max(0, Math.Min(Info.MaxOffset, value)); if (p == position) return; position = p; Invalidate(); }
        }

        public void BeginInit() { initCount++; }
        public void EndInit() { if (--initCount <= 0) { initCount = 0; LayoutChanged(); } }
        public void BeginUpdate() { initCount++; }
        public void EndUpdate() { EndInit(); }

        internal void LayoutChanged() { layoutDirty = true; if (initCount == 0) Invalidate(); }
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); LayoutChanged(); }
        public override void Refresh() { layoutDirty = true; EnsureLayout(); base.Refresh(); }

        private Size SizeOf(TileItem item)
        {
            int s = itemSize;
            switch (item.ItemSize)
            {
                case TileItemSize.Small: return new Size((s - indentItems) / 2, (s - indentItems) / 2);
                case TileItemSize.Wide: return new Size(s * 2 + indentItems, s);
                case TileItemSize.Large: return new Size(s * 2 + indentItems, s * 2 + indentItems);
                default: return new Size(s, s);
            }
        }

        /// <summary>Places every visible tile: rows filling the width (vertical) or columns filling the height (horizontal).</summary>
        private void EnsureLayout()
        {
            if (!layoutDirty) return;
            layoutDirty = false;
            Info.Groups.Clear();
            var pad = Padding;
            bool vertical = orientation == Orientation.Vertical || LayoutMode == TileControlLayoutMode.List;
            int x = pad.Left, y = pad.Top, extent = 0;
            int textH = ShowGroupText ? TextRenderer.MeasureText("A", AppearanceGroupText.Font ?? Font).Height + 4 : 0;
            foreach (TileGroup g in Groups)
            {
                if (!g.Visible) continue;
                var gi = new TileGroupViewInfo(g);
                int gx = x, gy = y + textH, lineStart, lineMax = 0;
                if (vertical)
                {
                    lineStart = gx;
                    foreach (TileItem it in g.Items)
                    {
                        if (!it.Visible) continue;
                        var sz = LayoutMode == TileControlLayoutMode.List ? new Size(Math.Max(itemSize, Width - pad.Horizontal), SizeOf(it).Height) : SizeOf(it);
                        if (gx > lineStart && gx + sz.Width > Width - pad.Right) { gx = lineStart; gy += lineMax + indentItems; lineMax = 0; }
                        gi.Items.Add(new TileItemViewInfo(it, new Rectangle(gx, gy, sz.Width, sz.Height)));
                        gx += sz.Width + indentItems; lineMax = Math.Max(lineMax, sz.Height);
                    }
                    int bottom = gy + lineMax;
                    gi.Bounds = new Rectangle(x, y, Width - pad.Horizontal, bottom - y);
                    y = bottom + indentGroups; extent = bottom + pad.Bottom;
                }
                else
                {
                    lineStart = gy;
                    foreach (TileItem it in g.Items)
                    {
                        if (!it.Visible) continue;
                        var sz = SizeOf(it);
                        if (gy > lineStart && gy + sz.Height > Height - pad.Bottom) { gy = lineStart; gx += lineMax + indentItems; lineMax = 0; }
                        gi.Items.Add(new TileItemViewInfo(it, new Rectangle(gx, gy, sz.Width, sz.Height)));
                        gy += sz.Height + indentItems; lineMax = Math.Max(lineMax, sz.Width);
                    }
                    int right = gx + lineMax;
                    gi.Bounds = new Rectangle(x, y, right - x, Height - pad.Vertical);
                    x = right + indentGroups; extent = right + pad.Right;
                }
                Info.Groups.Add(gi);
            }
            Info.MaxOffset = Math.Max(0, extent - (vertical ? Height : Width));
            if (position > Info.MaxOffset) position = Info.MaxOffset;
        }

        private Rectangle Shifted(Rectangle r)
        {
            bool vertical = orientation == Orientation.Vertical || LayoutMode == TileControlLayoutMode.List;
            return vertical ? new Rectangle(r.X, r.Y - position, r.Width, r.Height) : new Rectangle(r.X - position, r.Y, r.Width, r.Height);
        }

        /// <summary>What lies at a point of the control.</summary>
        public TileControlHitInfo CalcHitInfo(Point pt)
        {
            EnsureLayout();
            var hi = new TileControlHitInfo { HitPoint = pt, HitTest = TileControlHitTest.Control };
            foreach (var g in Info.Groups)
            {
                foreach (var i in g.Items)
                    if (Shifted(i.Bounds).Contains(pt)) { hi.HitTest = TileControlHitTest.Item; hi.ItemInfo = i; hi.GroupInfo = g; return hi; }
                // A point over a group caption is reported as Group in this stub, and
                // GroupCaption, LeftScrollButton and RightScrollButton are never returned.
                // DevExpress reports a caption hit as GroupCaption.
                if (Shifted(g.Bounds).Contains(pt)) { hi.HitTest = TileControlHitTest.Group; hi.GroupInfo = g; }
            }
            if (!ClientRectangle.Contains(pt)) hi.HitTest = TileControlHitTest.None;
            return hi;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            var hi = CalcHitInfo(e.Location);
            pressed = hi.InItem && hi.Item.Enabled ? hi.Item : null;
            if (pressed != null && e.Button == MouseButtons.Left) pressed.OnItemPress(new TileItemEventArgs(pressed));
            Invalidate();
        }

        /// <summary>A click on a tile checks it (per ItemCheckMode) and raises ItemClick; a right click raises RightItemClick.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            var hi = CalcHitInfo(e.Location);
            var item = hi.InItem ? hi.Item : null;
            var was = pressed; pressed = null; Invalidate();
            if (item == null || item != was || !item.Enabled) return;
            if (e.Button != MouseButtons.Left) return;
            if (ItemCheckMode == TileItemCheckMode.Single) item.Checked = true;
            else if (ItemCheckMode == TileItemCheckMode.Multiple) item.Checked = !item.Checked;
            if (AllowSelectedItem && SelectedItem != item) SelectedItem = item;
            item.OnItemClick(new TileItemEventArgs(item));
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            var hi = CalcHitInfo(e.Location);
            var h = hi.InItem ? hi.Item : null;
            // The hovered tile's SuperTip, as the other controls show theirs.
            if (h == hot) return;
            hot = h;
            // The stub shows only the SuperTip's ToString text in a plain WinForms ToolTip, placed
            // 20 pixels below the cursor for five seconds. DevExpress shows super tips through its
            // own tooltip controller, with their titles, items and formatting.
            if (h?.SuperTip != null) tip.Show(h.SuperTip.ToString(), this, e.X, e.Y + 20, 5000); else tip.Hide(this);
            Invalidate();
        }
        protected override void OnMouseLeave(EventArgs e) { base.OnMouseLeave(e); hot = null; Invalidate(); }
        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
        protected override void OnMouseWheel(MouseEventArgs e) { base.OnMouseWheel(e); Position -= e.Delta / 2; }

        private AppearanceObject Pick(TileItemAppearances own, TileItemAppearances def, TileItem item, Func<AppearanceObject, bool> has)
        {
            AppearanceObject[] order;
            if (!item.Enabled) order = new[] { own.Disabled, def.Disabled, own.Normal, def.Normal };
            else if (item == pressed) order = new[] { own.Pressed, def.Pressed, own.Hovered, def.Hovered, own.Normal, def.Normal };
            else if (item.Checked || item == SelectedItem) order = new[] { own.Selected, def.Selected, own.Normal, def.Normal };
            else if (item == hot && AllowItemHover) order = new[] { own.Hovered, def.Hovered, own.Normal, def.Normal };
            else order = new[] { own.Normal, def.Normal };
            foreach (var a in order) if (has(a)) return a;
            return null;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            EnsureLayout();
            var g = e.Graphics;
            foreach (var gi in Info.Groups)
            {
                if (ShowGroupText && !string.IsNullOrEmpty(gi.Group.Text))
                {
                    var gb = Shifted(gi.Bounds);
                    TextRenderer.DrawText(g, gi.Group.Text, AppearanceGroupText.Font ?? Font, new Point(gb.X, gb.Y), AppearanceGroupText.ForeColor.IsEmpty ? ForeColor : AppearanceGroupText.ForeColor);
                }
                foreach (var ii in gi.Items)
                {
                    var r = Shifted(ii.Bounds);
                    if (!r.IntersectsWith(e.ClipRectangle)) continue;
                    DrawItem(g, ii.Item, r);
                }
            }
        }

        private void DrawItem(Graphics g, TileItem item, Rectangle r)
        {
            var back = Pick(item.AppearanceItem, AppearanceItem, item, a => !a.BackColor.IsEmpty);
            // When no appearance in the chosen order sets a back color, the tile gets one fixed
            // blue. DevExpress takes the colour from the skin instead.
            using (var b = new SolidBrush(back?.BackColor ?? Color.FromArgb(0, 120, 215))) g.FillRectangle(b, r);
            if (item.BackgroundImage != null) g.DrawImage(item.BackgroundImage, r);
            if (item.BorderVisibility != TileItemBorderVisibility.Never)
            {
                var border = Pick(item.AppearanceItem, AppearanceItem, item, a => !a.BorderColor.IsEmpty);
                if (border != null || item.BorderVisibility == TileItemBorderVisibility.Always)
                    using (var p = new Pen(border?.BorderColor ?? Color.Gray, item.Checked ? 3 : 1)) g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1);
            }
            var inner = new Rectangle(r.X + ItemPadding.Left, r.Y + ItemPadding.Top, r.Width - ItemPadding.Horizontal, r.Height - ItemPadding.Vertical);
            var fontApp = Pick(item.AppearanceItem, AppearanceItem, item, a => a.Font != null);
            var foreApp = Pick(item.AppearanceItem, AppearanceItem, item, a => !a.ForeColor.IsEmpty);
            if (item.ImageOptions.Image != null) DrawImage(g, item.ImageOptions.Image, inner, item.ImageOptions.ImageAlignment == TileItemContentAlignment.Default ? ItemImageAlignment : item.ImageOptions.ImageAlignment, item.ImageOptions.ImageScaleMode, item.ImageOptions.ImageSize, item.ImageOptions.ImageLocation);
            for (int i = 0; i < item.Elements.Count; i++)
            {
                var el = item.Elements[i];
                if (el.Image != null && el.ImageVisible) DrawImage(g, el.Image, inner, el.ImageAlignment == TileItemContentAlignment.Default ? ItemImageAlignment : el.ImageAlignment, el.ImageScaleMode, el.ImageSize, el.ImageLocation);
                if (string.IsNullOrEmpty(el.Text) || !el.TextVisible) continue;
                var ea = Pick(el.Appearance, new TileItemAppearances(), item, a => a.Font != null || !a.ForeColor.IsEmpty);
                var font = ea?.Font ?? fontApp?.Font ?? AppearanceText.Font ?? Font;
                var color = ea != null && !ea.ForeColor.IsEmpty ? ea.ForeColor : foreApp?.ForeColor ?? Color.White;
                var align = el.TextAlignment == TileItemContentAlignment.Default ? (item.TextAlignment == TileItemContentAlignment.Default ? (i == 0 ? TileItemContentAlignment.BottomLeft : TileItemContentAlignment.TopLeft) : item.TextAlignment) : el.TextAlignment;
                var box = align == TileItemContentAlignment.Manual ? new Rectangle(inner.X + el.TextLocation.X, inner.Y + el.TextLocation.Y, inner.Width - el.TextLocation.X, inner.Height - el.TextLocation.Y) : inner;
                // An HTML-enabled tile (AllowHtmlText not False) breaks its text at each <br>.
                var text = item.AllowHtmlText == DefaultBoolean.False ? el.Text : System.Text.RegularExpressions.Regex.Replace(el.Text, @"<br\s*/?>", "\n", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
                // Only line breaks are turned into formatting here, so any other HTML tag, such as
                // bold or colour tags, is drawn as literal text. DevExpress renders those tags as
                // formatting when HTML text is enabled.
                TextRenderer.DrawText(g, text, font, box, color, ToFlags(align) | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
            }
        }

        private static TextFormatFlags ToFlags(TileItemContentAlignment a)
        {
            string n = a.ToString();
            var f = TextFormatFlags.Default;
            if (n.StartsWith("Top")) f |= TextFormatFlags.Top; else if (n.StartsWith("Bottom")) f |= TextFormatFlags.Bottom; else f |= TextFormatFlags.VerticalCenter;
            if (n.Contains("Center")) f |= TextFormatFlags.HorizontalCenter; else if (n.Contains("Right")) f |= TextFormatFlags.Right; else f |= TextFormatFlags.Left;
            return f;
        }

        private static void DrawImage(Graphics g, Image img, Rectangle box, TileItemContentAlignment align, TileItemImageScaleMode mode, Size size, Point manual)
        {
            Size s = size.IsEmpty ? img.Size : size;
            switch (mode)
            {
                case TileItemImageScaleMode.Stretch: s = box.Size; break;
                case TileItemImageScaleMode.ZoomInside: case TileItemImageScaleMode.Squeeze:
                    if (mode == TileItemImageScaleMode.Squeeze && s.Width <= box.Width && s.Height <= box.Height) break;
                    double k = Math.Min((double)box.Width / s.Width, (double)box.Height / s.Height);
                    s = new Size((int)(s.Width * k), (int)(s.Height * k)); break;
                case TileItemImageScaleMode.ZoomOutside:
                    double k2 = Math.Max((double)box.Width / s.Width, (double)box.Height / s.Height);
                    s = new Size((int)(s.Width * k2), (int)(s.Height * k2)); break;
            }
            var f = ToFlags(align == TileItemContentAlignment.Default ? TileItemContentAlignment.MiddleCenter : align);
            int x = (f & TextFormatFlags.HorizontalCenter) != 0 ? box.X + (box.Width - s.Width) / 2 : (f & TextFormatFlags.Right) != 0 ? box.Right - s.Width : box.X;
            int y = (f & TextFormatFlags.VerticalCenter) != 0 ? box.Y + (box.Height - s.Height) / 2 : (f & TextFormatFlags.Bottom) != 0 ? box.Bottom - s.Height : box.Y;
            if (align == TileItemContentAlignment.Manual) { x = box.X + manual.X; y = box.Y + manual.Y; }
            var state = g.Save(); g.SetClip(box); g.DrawImage(img, x, y, s.Width, s.Height); g.Restore(state);
        }
    }
}

