// Stand-in for DevExpress.XtraGrid.Views.Tile: a view that draws each row as a tile built from a template of elements, with context buttons, drag reordering and hit info.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.TableLayout;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Tile.ViewInfo;

namespace DevExpress.XtraGrid.Views.Tile
{
    /// <summary>
    /// Imitates the DevExpress tile view of a grid. Option, column-set and appearance classes hold
    /// settings, and TileView lays the visible rows out as fixed-size tiles: wrapped by width, one
    /// per line in List and Table modes, or one column per group value in Kanban. It rebuilds each
    /// visible tile from its template on every paint and hit test, and turns mouse and key input
    /// into focus, selection, context-button clicks and drag reordering. Many option properties
    /// here are only stored and never read by this view, unlike DevExpress, where they change
    /// layout, drawing or behavior.
    /// </summary>
    public enum TileViewLayoutMode { Default, List, Kanban, Table }
    public enum DrawItemSeparatorsMode { Default, None, Horizontal, Vertical, Never }
    public enum BackgroundColorMode { Default, ItemColor, GroupColor }
    public enum TileViewItemBackgroundImageAlignment { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }

    /// <summary>Size, spacing, orientation and layout of the tiles.</summary>
    public partial class TileViewOptionsTiles
    {
        public bool AllowItemHover { get; set; }
        public int ColumnCount { get; set; }
        /// <summary>
        /// RowCount is never read by this stub, and horizontal orientation still wraps tiles by
        /// width and scrolls vertically, unlike DevExpress, where horizontal orientation stacks
        /// tiles in RowCount rows and scrolls sideways.
        /// </summary>
        public int RowCount { get; set; }
        public Padding GroupTextPadding { get; set; }
        public bool HighlightFocusedTileOnGridLoad { get; set; }
        /// <summary>
        /// The content alignment settings are not read by this stub; tiles are always placed from
        /// the top-left of the padded area.
        /// </summary>
        public HorzAlignment HorizontalContentAlignment { get; set; }
        public VertAlignment VerticalContentAlignment { get; set; }
        public int IndentBetweenGroups { get; set; } = 10;
        public int IndentBetweenItems { get; set; } = 10;
        public TileItemImageScaleMode ItemBackgroundImageScaleMode { get; set; }
        public TileItemBorderVisibility ItemBorderVisibility { get; set; }
        public Padding ItemPadding { get; set; } = new Padding(8);
        public Size ItemSize { get; set; } = new Size(248, 120);
        public TileViewLayoutMode LayoutMode { get; set; }
        public Orientation Orientation { get; set; } = Orientation.Horizontal;
        public Padding Padding { get; set; } = new Padding(10);
        /// <summary>
        /// ScrollMode is not read by this stub; scrolling is always a vertical offset handled by
        /// the grid control.
        /// </summary>
        public TileControlScrollMode ScrollMode { get; set; }
        public bool ShowGroupText { get; set; } = true;
    }

    public partial class TileViewOptionsView
    {
        public BackgroundColorMode BackgroundColorMode { get; set; }
        /// <summary>
        /// No filter panel or view caption is drawn by this stub, so these two settings have no
        /// effect here, unlike in DevExpress.
        /// </summary>
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowViewCaption { get; set; }
    }
    public partial class TileViewOptionsSelection : ColumnViewOptionsSelection { public bool AllowMarqueeSelection { get; set; } }
    public partial class TileViewOptionsFind
    {
        /// <summary>
        /// No find panel exists in this stub, so every OptionsFind setting is stored but never
        /// used, whereas DevExpress shows a search box that filters the tiles.
        /// </summary>
        public bool AllowFindPanel { get; set; } = true;
        public bool AlwaysVisible { get; set; }
        public string FindNullPrompt { get; set; } = "";
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowClearButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
        public int FindDelay { get; set; } = 1000;
    }
    public partial class TileViewOptionsList { public DrawItemSeparatorsMode DrawItemSeparators { get; set; } public int ItemSeparatorThickness { get; set; } = 1; }
    public partial class TileViewOptionsDragDrop { public bool AllowDrag { get; set; } public bool AllowDrop { get; set; } = true; }
    public partial class TileViewOptionsBehavior { public bool Editable { get; set; } = true; public bool AllowSmoothScrolling { get; set; } }

    /// <summary>Columns that give a tile its meaning: checked state, group (Kanban), background image.</summary>
    public partial class TileViewColumns
    {
        public GridColumn CheckedColumn { get; set; }
        public GridColumn GroupColumn { get; set; }
        public GridColumn BackgroundImageColumn { get; set; }
        public GridColumn EnabledColumn { get; set; }
        /// <summary>
        /// The tile-size columns are never read by this stub, so every tile gets
        /// OptionsTiles.ItemSize regardless of the row's values.
        /// </summary>
        public GridColumn ExtraLargeTileColumn { get; set; }
        public GridColumn LargeTileColumn { get; set; }
        public GridColumn MediumTileColumn { get; set; }
        public GridColumn SmallTileColumn { get; set; }
    }

    public partial class TileViewAppearances
    {
        public AppearanceObject EmptySpace { get; } = new AppearanceObject();
        public AppearanceObject GroupText { get; } = new AppearanceObject();
        public AppearanceObject ItemFocused { get; } = new AppearanceObject();
        public AppearanceObject ItemHovered { get; } = new AppearanceObject();
        public AppearanceObject ItemNormal { get; } = new AppearanceObject();
        public AppearanceObject ItemPressed { get; } = new AppearanceObject();
        public AppearanceObject ItemSelected { get; } = new AppearanceObject();
        public AppearanceObject ItemDisabled { get; } = new AppearanceObject();
        public AppearanceObject ViewCaption { get; } = new AppearanceObject();
    }
    public partial class TileViewPrintAppearances { public AppearanceObject Item { get; } = new AppearanceObject(); }

    /// <summary>A text or image drawn on each tile, bound to a column or showing fixed text.</summary>
    public partial class TileViewItemElement : TileItemElement
    {
        public string Name { get; set; } = "";
        public GridColumn Column { get; set; }
        /// <summary>
        /// Anchoring and stretching are ignored by this stub: DrawTile and CalcHitInfo place each
        /// element only by its table cell, Width and Height, unlike DevExpress, where elements can
        /// be anchored to one another.
        /// </summary>
        public AnchorAlignment AnchorAlignment { get; set; }
        public int AnchorElementIndex { get; set; } = -1;
        public int AnchorIndent { get; set; }
        public Point AnchorOffset { get; set; }
        public DefaultBoolean StretchHorizontal { get; set; }
        public DefaultBoolean StretchVertical { get; set; }

        /// <summary>A copy made for one tile, which ItemCustomize handlers may change.</summary>
        public TileViewItemElement Clone()
        {
            var c = new TileViewItemElement
            {
                Name = Name, Column = Column, Text = Text, TextAlignment = TextAlignment, TextLocation = TextLocation, Width = Width, Height = Height,
                TextVisible = TextVisible, ImageVisible = ImageVisible, MaxWidth = MaxWidth, ColumnIndex = ColumnIndex, RowIndex = RowIndex, Tag = Tag,
                AnchorAlignment = AnchorAlignment, AnchorElementIndex = AnchorElementIndex, AnchorIndent = AnchorIndent, AnchorOffset = AnchorOffset,
                StretchHorizontal = StretchHorizontal, StretchVertical = StretchVertical,
            };
            c.ImageOptions.Image = ImageOptions.Image; c.ImageOptions.ImageAlignment = ImageOptions.ImageAlignment;
            c.ImageOptions.ImageScaleMode = ImageOptions.ImageScaleMode; c.ImageOptions.ImageSize = ImageOptions.ImageSize;
            c.ImageOptions.ImageLocation = ImageOptions.ImageLocation; c.ImageOptions.ImageToTextAlignment = ImageOptions.ImageToTextAlignment;
            c.Appearance.Normal.Assign(Appearance.Normal); c.Appearance.Hovered.Assign(Appearance.Hovered);
            c.Appearance.Pressed.Assign(Appearance.Pressed); c.Appearance.Selected.Assign(Appearance.Selected);
            c.Appearance.Focused.Assign(Appearance.Focused); c.Appearance.Disabled.Assign(Appearance.Disabled);
            return c;
        }
    }

    public partial class TileViewItemElementCollection : CollectionBase
    {
        public TileViewItemElement this[int index] => (TileViewItemElement)List[index];
        public TileViewItemElement this[string name] { get { foreach (TileViewItemElement e in List) if (e.Name == name) return e; return null; } }
        public int Add(TileViewItemElement element) { return List.Add(element); }
        public void AddRange(TileViewItemElement[] elements) { foreach (var e in elements) List.Add(e); }
        public void Remove(TileViewItemElement element) { List.Remove(element); }
    }

    /// <summary>A named tile layout: its table (columns, rows, spans) and elements.</summary>
    public partial class ItemTemplate
    {
        public string Name { get; set; } = "";
        public TableColumnDefinitionCollection Columns { get; } = new TableColumnDefinitionCollection();
        public TableRowDefinitionCollection Rows { get; } = new TableRowDefinitionCollection();
        public TableSpanCollection Spans { get; } = new TableSpanCollection();
        public TileViewItemElementCollection Elements { get; } = new TileViewItemElementCollection();
    }
    public partial class ItemTemplateCollection : CollectionBase
    {
        public ItemTemplate this[int index] => (ItemTemplate)List[index];
        public ItemTemplate this[string name] { get { foreach (ItemTemplate t in List) if (t.Name == name) return t; return null; } }
        public int Add(ItemTemplate template) { return List.Add(template); }
        public void AddRange(ItemTemplate[] templates) { foreach (var t in templates) List.Add(t); }
    }

    /// <summary>One drawn tile: the row it shows and its elements (copies of the template's).</summary>
    public partial class TileViewItem : TileItem
    {
        public TileViewItem(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
        public TileItemContentAlignment ImageAlignment { get => ImageOptions.ImageAlignment; set => ImageOptions.ImageAlignment = value; }
        public TileItemImageScaleMode ImageScaleMode { get => ImageOptions.ImageScaleMode; set => ImageOptions.ImageScaleMode = value; }
        public TileControlImageToTextAlignment ImageToTextAlignment { get; set; }
        public TileViewItemBackgroundImageAlignment BackgroundImageAlignment { get; set; }
        public bool ImageVisible { get; set; } = true;
        internal ItemTemplate Template { get; set; }
        /// <summary>The element bound to the column of the given field name.</summary>
        public TileViewItemElement this[string fieldName]
        {
            get { foreach (TileItemElement e in Elements) if (e is TileViewItemElement v && v.Column?.FieldName == fieldName) return v; return null; }
        }
        public TileViewItemElement GetElementByName(string name)
        {
            foreach (TileItemElement e in Elements) if (e is TileViewItemElement v && v.Name == name) return v;
            return null;
        }
    }

    /// <summary>Rows shown as tiles; clicking a tile focuses its row and raises ItemClick.</summary>
    public partial class TileView : ColumnView
    {
        private sealed class TilePlace { public int Handle; public Rectangle Bounds; public TileViewItem Item; public List<KeyValuePair<ContextButton, Rectangle>> Buttons = new List<KeyValuePair<ContextButton, Rectangle>>(); }
        private readonly List<TilePlace> places = new List<TilePlace>();
        private readonly List<KeyValuePair<string, Rectangle>> groupCaptions = new List<KeyValuePair<string, Rectangle>>();
        private int contentHeight, hoverHandle = GridControl.InvalidRowHandle, pressHandle = GridControl.InvalidRowHandle, dragHandle = GridControl.InvalidRowHandle;
        private Point pressPoint;
        private bool dragging, buttonCursorShown;
        private readonly List<Rectangle> drawnButtons = new List<Rectangle>();

        public TileView() { }
        public TileView(GridControl gridControl) : this() { GridControl = gridControl; }

        public event TileViewItemClickEventHandler ItemClick;
        public event TileViewItemClickEventHandler ItemDoubleClick;
        public event TileViewItemClickEventHandler ItemPress;
        public event TileViewItemClickEventHandler ItemRightClick;
        public event TileViewItemCustomizeEventHandler ItemCustomize;
        public event ContextItemClickEventHandler ContextButtonClick;
        public event TileViewContextButtonCustomizeEventHandler ContextButtonCustomize;
        public event TileViewCustomItemTemplateEventHandler CustomItemTemplate;
        public event ItemDropEventHandler ItemDrop;
        public event BeforeItemDropEventHandler BeforeItemDrop;

        public TileViewOptionsTiles OptionsTiles { get; } = new TileViewOptionsTiles();
        public TileViewOptionsView OptionsView { get; } = new TileViewOptionsView();
        public new TileViewOptionsSelection OptionsSelection { get; } = new TileViewOptionsSelection();
        public TileViewOptionsFind OptionsFind { get; } = new TileViewOptionsFind();
        public TileViewOptionsList OptionsList { get; } = new TileViewOptionsList();
        public TileViewOptionsDragDrop OptionsDragDrop { get; } = new TileViewOptionsDragDrop();
        public TileViewOptionsBehavior OptionsBehavior { get; } = new TileViewOptionsBehavior();
        public TileViewColumns ColumnSet { get; } = new TileViewColumns();
        public TileViewAppearances Appearance { get; } = new TileViewAppearances();
        public TileViewPrintAppearances AppearancePrint { get; } = new TileViewPrintAppearances();
        public ContextItemCollection ContextButtons { get; } = new ContextItemCollection();
        public ContextItemCollectionOptions ContextButtonOptions { get; } = new ContextItemCollectionOptions();
        public Color FocusBorderColor { get; set; } = Color.Empty;
        public TileViewItemElementCollection TileTemplate { get; } = new TileViewItemElementCollection();
        public TableColumnDefinitionCollection TileColumns { get; } = new TableColumnDefinitionCollection();
        public TableRowDefinitionCollection TileRows { get; } = new TableRowDefinitionCollection();
        public TableSpanCollection TileSpans { get; } = new TableSpanCollection();
        public ItemTemplateCollection Templates { get; } = new ItemTemplateCollection();

        internal override ColumnViewOptionsSelection SelectionOptions => OptionsSelection;
        internal override bool AutoPopulate => false;
        public override GridColumn CreateColumn() { return new TileViewColumn(); }

        /// <summary>Rows whose CheckedColumn value is true.</summary>
        public int[] GetCheckedRows()
        {
            var res = new List<int>();
            if (ColumnSet.CheckedColumn == null) return res.ToArray();
            for (int h = 0; h < DataRowCount; h++)
            {
                var v = GetRowCellValue(h, ColumnSet.CheckedColumn);
                if (v is bool b ? b : v != null && !(v is DBNull) && Convert.ToBoolean(v)) res.Add(h);
            }
            return res.ToArray();
        }

        #region layout
        private Size TileSize(Rectangle area)
        {
            var s = OptionsTiles.ItemSize;
            if (s.Width <= 0) s.Width = 248;
            if (s.Height <= 0) s.Height = 120;
            var pad = OptionsTiles.Padding;
            if (OptionsTiles.LayoutMode == TileViewLayoutMode.List || OptionsTiles.LayoutMode == TileViewLayoutMode.Table) s.Width = Math.Max(40, area.Width - pad.Horizontal);
            return s;
        }

        private void CalcLayout(Rectangle area)
        {
            EnsureData();
            places.Clear(); groupCaptions.Clear();
            var pad = OptionsTiles.Padding;
            int gap = Math.Max(0, OptionsTiles.IndentBetweenItems);
            var size = TileSize(area);
            var handles = new List<int>();
            foreach (var h in VisibleHandles) if (h >= 0) handles.Add(h);
            if (OptionsTiles.LayoutMode == TileViewLayoutMode.Kanban && ColumnSet.GroupColumn != null)
            {
                // a column of tiles per group value, in the order the values first appear
                var order = new List<object>();
                var byGroup = new Dictionary<string, List<int>>();
                foreach (var h in handles)
                {
                    var v = GetRowCellValue(h, ColumnSet.GroupColumn);
                    var key = Convert.ToString(v);
                    if (!byGroup.ContainsKey(key)) { byGroup[key] = new List<int>(); order.Add(v); }
                    byGroup[key].Add(h);
                }
                int x = area.Left + pad.Left, maxY = area.Top;
                int captionH = OptionsTiles.ShowGroupText ? (Appearance.GroupText.Font ?? GridControl?.Font ?? Control.DefaultFont).Height + OptionsTiles.GroupTextPadding.Vertical + 4 : 0;
                foreach (var v in order)
                {
                    int y = area.Top + pad.Top - ScrollOffset;
                    if (captionH > 0) { groupCaptions.Add(new KeyValuePair<string, Rectangle>(GetDisplayTextCore(ColumnSet.GroupColumn, v, -1), new Rectangle(x, y, size.Width, captionH))); y += captionH; }
                    foreach (var h in byGroup[Convert.ToString(v)]) { places.Add(new TilePlace { Handle = h, Bounds = new Rectangle(x, y, size.Width, size.Height) }); y += size.Height + gap; }
                    maxY = Math.Max(maxY, y + ScrollOffset);
                    x += size.Width + Math.Max(gap, OptionsTiles.IndentBetweenGroups);
                }
                contentHeight = maxY - area.Top + pad.Bottom;
                return;
            }
            int perLine;
            if (OptionsTiles.LayoutMode == TileViewLayoutMode.List || OptionsTiles.LayoutMode == TileViewLayoutMode.Table) perLine = 1;
            else if (OptionsTiles.Orientation == Orientation.Vertical && OptionsTiles.ColumnCount > 0) perLine = OptionsTiles.ColumnCount;
            else perLine = Math.Max(1, (area.Width - pad.Horizontal + gap) / Math.Max(1, size.Width + gap));
            int col = 0, top = area.Top + pad.Top - ScrollOffset, curY = top;
            foreach (var h in handles)
            {
                int x = area.Left + pad.Left + col * (size.Width + gap);
                places.Add(new TilePlace { Handle = h, Bounds = new Rectangle(x, curY, size.Width, size.Height) });
                if (++col >= perLine) { col = 0; curY += size.Height + gap; }
            }
            if (col > 0) curY += size.Height + gap;
            contentHeight = curY - top + pad.Vertical;
        }

        internal override int ScrollStep => Math.Max(10, OptionsTiles.ItemSize.Height / 2);
        internal override int ContentHeight(Rectangle area)
        {
            int keep = ScrollOffset; ScrollOffset = 0;
            CalcLayout(area);
            ScrollOffset = keep;
            return contentHeight;
        }

        /// <summary>The tile of a row, with its elements after ItemCustomize.</summary>
        private TileViewItem BuildItem(int handle)
        {
            var item = new TileViewItem(handle);
            ItemTemplate template = null;
            if (CustomItemTemplate != null && Templates.Count > 0)
            {
                var e = new TileViewCustomItemTemplateEventArgs(handle, this);
                CustomItemTemplate(this, e);
                template = e.Template;
            }
            item.Template = template;
            var source = template != null ? template.Elements : TileTemplate;
            foreach (TileViewItemElement el in source)
            {
                var c = el.Clone();
                if (c.Column != null)
                {
                    var v = GetRowCellValue(handle, c.Column);
                    var img = v as Image ?? (v is byte[] b ? ImageFromBytes(b) : null);
                    if (img != null) c.ImageOptions.Image = img;
                    else c.Text = GetRowCellDisplayText(handle, c.Column);
                }
                item.Elements.Add(c);
            }
            if (ColumnSet.CheckedColumn != null) { var v = GetRowCellValue(handle, ColumnSet.CheckedColumn); item.Checked = v is bool cb && cb; }
            if (ColumnSet.EnabledColumn != null) { var v = GetRowCellValue(handle, ColumnSet.EnabledColumn); if (v is bool eb) item.Enabled = eb; }
            if (ColumnSet.BackgroundImageColumn != null) { var v = GetRowCellValue(handle, ColumnSet.BackgroundImageColumn); item.BackgroundImage = v as Image ?? (v is byte[] bb ? ImageFromBytes(bb) : null); }
            ItemCustomize?.Invoke(this, new TileViewItemCustomizeEventArgs(item, handle));
            return item;
        }

        private static Image ImageFromBytes(byte[] bytes)
        {
            try { using (var ms = new System.IO.MemoryStream(bytes)) return new Bitmap(Image.FromStream(ms)); }
            catch (ArgumentException) { return null; }
        }
        #endregion

        #region drawing
        internal override void Draw(GraphicsCache cache, Rectangle area)
        {
            var g = cache.Graphics;
            // Layout runs again on every paint and each visible tile is rebuilt, so ItemCustomize
            // and CustomItemTemplate handlers fire once per visible tile per paint.
            CalcLayout(area);
            drawnButtons.Clear();
            var empty = Appearance.EmptySpace.BackColor;
            using (var b = new SolidBrush(empty.IsEmpty ? SystemColors.Window : empty)) g.FillRectangle(b, area);
            var font = GridControl?.Font ?? Control.DefaultFont;
            foreach (var gc in groupCaptions)
                TextRenderer.DrawText(g, gc.Key, Appearance.GroupText.Font ?? font, gc.Value, Appearance.GroupText.ForeColor.IsEmpty ? SystemColors.ControlText : Appearance.GroupText.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
            foreach (var p in places)
            {
                if (p.Bounds.Bottom < area.Top || p.Bounds.Top > area.Bottom) continue;
                p.Item = BuildItem(p.Handle);
                DrawTile(g, p, font);
            }
        }

        private void DrawTile(Graphics g, TilePlace p, Font font)
        {
            var item = p.Item;
            if (!item.Visible) return;
            bool focused = p.Handle == FocusedRowHandle, selected = MultiSelectEnabled && IsRowSelected(p.Handle);
            var state = new AppearanceObject();
            void Use(AppearanceObject a)
            {
                if (a == null) return;
                if (!a.BackColor.IsEmpty) state.BackColor = a.BackColor;
                if (!a.ForeColor.IsEmpty) state.ForeColor = a.ForeColor;
                if (!a.BorderColor.IsEmpty) state.BorderColor = a.BorderColor;
                if (a.Font != null) state.Font = a.Font;
            }
            Use(Appearance.ItemNormal); Use(item.AppearanceItem.Normal);
            if (!item.Enabled) { Use(Appearance.ItemDisabled); Use(item.AppearanceItem.Disabled); }
            if (p.Handle == hoverHandle && OptionsTiles.AllowItemHover) { Use(Appearance.ItemHovered); Use(item.AppearanceItem.Hovered); }
            if (selected || item.Checked) { Use(Appearance.ItemSelected); Use(item.AppearanceItem.Selected); }
            if (focused) { Use(Appearance.ItemFocused); Use(item.AppearanceItem.Focused); }
            if (p.Handle == pressHandle) { Use(Appearance.ItemPressed); Use(item.AppearanceItem.Pressed); }
            var r = p.Bounds;
            // A tile whose appearances set no back color gets a fixed light gray fill here rather
            // than a skin-dependent color.
            using (var b = new SolidBrush(state.BackColor.IsEmpty ? Color.FromArgb(240, 240, 240) : state.BackColor)) g.FillRectangle(b, r);
            if (item.BackgroundImage != null) g.DrawImage(item.BackgroundImage, r);
            if (item.Image != null && item.ImageVisible) DrawImage(g, item.Image, r, item.ImageOptions.ImageAlignment, item.ImageOptions.ImageScaleMode, Size.Empty);
            var inner = new Rectangle(r.Left + OptionsTiles.ItemPadding.Left, r.Top + OptionsTiles.ItemPadding.Top,
                Math.Max(1, r.Width - OptionsTiles.ItemPadding.Horizontal), Math.Max(1, r.Height - OptionsTiles.ItemPadding.Vertical));
            var cols = item.Template != null ? item.Template.Columns : TileColumns;
            var rows = item.Template != null ? item.Template.Rows : TileRows;
            foreach (TileItemElement el in item.Elements)
            {
                var cell = CellBounds(inner, cols, rows, item.Template != null ? item.Template.Spans : TileSpans, el.ColumnIndex, el.RowIndex);
                if (el.Width > 0 || el.Height > 0) cell = new Rectangle(cell.Left, cell.Top, el.Width > 0 ? el.Width : cell.Width, el.Height > 0 ? el.Height : cell.Height);
                if (el.Image != null && el.ImageVisible) DrawImage(g, el.Image, cell, el.ImageAlignment, el.ImageScaleMode, el.ImageSize);
                if (el.TextVisible && !string.IsNullOrEmpty(el.Text))
                {
                    var a = el.Appearance.Normal;
                    var fore = !a.ForeColor.IsEmpty ? a.ForeColor : !state.ForeColor.IsEmpty ? state.ForeColor : SystemColors.ControlText;
                    var f = a.Font ?? state.Font ?? font;
                    if (!a.BackColor.IsEmpty) using (var bb = new SolidBrush(a.BackColor)) g.FillRectangle(bb, cell);
                    var flags = AlignFlags(el.TextAlignment) | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis;
                    if (a.TextOptions.WordWrap == WordWrap.Wrap) flags |= TextFormatFlags.WordBreak;
                    if (el.TextLocation != Point.Empty) cell.Offset(el.TextLocation);
                    TextRenderer.DrawText(g, el.Text, f, cell, fore, flags);
                }
            }
            DrawButtons(g, p, font);
            var border = !state.BorderColor.IsEmpty ? state.BorderColor : focused && !FocusBorderColor.IsEmpty ? FocusBorderColor : focused ? SystemColors.Highlight : Color.FromArgb(200, 200, 200);
            // Only the Never setting is checked; any other ItemBorderVisibility value always draws
            // a border, with no skin-dependent automatic behavior.
            if (OptionsTiles.ItemBorderVisibility != TileItemBorderVisibility.Never || focused)
                using (var pen = new Pen(border, focused ? 2 : 1)) g.DrawRectangle(pen, r.Left, r.Top, r.Width - 1, r.Height - 1);
        }

        private void DrawButtons(Graphics g, TilePlace p, Font font)
        {
            p.Buttons.Clear();
            int x = p.Bounds.Right - 4;
            foreach (var ci in ContextButtons)
            {
                if (!(ci is ContextButton b) || !b.Visible) continue;
                var ce = new TileViewContextButtonCustomizeEventArgs(b, p.Handle);
                ContextButtonCustomize?.Invoke(this, ce);
                // A handler that hides a button for one tile has its Visibility reset to Auto
                // straight away, because the same ContextButton object is shared by every tile.
                if (b.Visibility == ContextItemVisibility.Hidden) { b.Visibility = ContextItemVisibility.Auto; continue; }
                var img = b.ImageOptions.Image;
                var text = b.Caption ?? "";
                int w = b.Width > 0 ? b.Width : img != null ? img.Width + 6 : TextRenderer.MeasureText(text, font).Width + 10;
                int h = b.Height > 0 ? b.Height : img != null ? img.Height + 6 : font.Height + 6;
                var r = new Rectangle(x - w, p.Bounds.Top + 4, w, h);
                x -= w + 4;
                if (img != null) g.DrawImage(img, r.Left + (r.Width - img.Width) / 2, r.Top + (r.Height - img.Height) / 2, img.Width, img.Height);
                else { g.FillRectangle(SystemBrushes.Control, r); TextRenderer.DrawText(g, text, font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter); }
                p.Buttons.Add(new KeyValuePair<ContextButton, Rectangle>(b, r));
                drawnButtons.Add(r);
            }
        }

        /// <summary>The cell of a tile's table where an element sits (the whole tile when there is no table); spans widen it.</summary>
        private static Rectangle CellBounds(Rectangle inner, TableColumnDefinitionCollection cols, TableRowDefinitionCollection rows, TableSpanCollection spans, int col, int row)
        {
            var xs = Edges(inner.Left, inner.Width, cols.ConvertAll(c => c.Length));
            var ys = Edges(inner.Top, inner.Height, rows.ConvertAll(r => r.Length));
            int c0 = Math.Max(0, Math.Min(col, xs.Length - 2)), r0 = Math.Max(0, Math.Min(row, ys.Length - 2));
            int colSpan = 1, rowSpan = 1;
            var span = spans?.Find(x => x.ColumnIndex == c0 && x.RowIndex == r0);
            if (span != null) { colSpan = Math.Max(1, span.ColumnSpan); rowSpan = Math.Max(1, span.RowSpan); }
            int c1 = Math.Min(xs.Length - 1, c0 + colSpan), r1 = Math.Min(ys.Length - 1, r0 + rowSpan);
            return Rectangle.FromLTRB(xs[c0], ys[r0], xs[c1], ys[r1]);
        }

        /// <summary>The edges of the table's cells along one side.</summary>
        private static int[] Edges(int start, int total, List<TableDefinitionLength> lengths)
        {
            if (lengths.Count == 0) return new[] { start, start + total };
            var sizes = TableLengths.Split(lengths, total);
            var res = new int[sizes.Length + 1];
            res[0] = start;
            for (int i = 0; i < sizes.Length; i++) res[i + 1] = res[i] + sizes[i];
            return res;
        }

        private static TextFormatFlags AlignFlags(TileItemContentAlignment a)
        {
            switch (a)
            {
                case TileItemContentAlignment.TopCenter: return TextFormatFlags.Top | TextFormatFlags.HorizontalCenter;
                case TileItemContentAlignment.TopRight: return TextFormatFlags.Top | TextFormatFlags.Right;
                case TileItemContentAlignment.MiddleLeft: return TextFormatFlags.VerticalCenter | TextFormatFlags.Left;
                case TileItemContentAlignment.MiddleCenter: return TextFormatFlags.VerticalCenter | TextFormatFlags.HorizontalCenter;
                case TileItemContentAlignment.MiddleRight: return TextFormatFlags.VerticalCenter | TextFormatFlags.Right;
                case TileItemContentAlignment.BottomLeft: return TextFormatFlags.Bottom | TextFormatFlags.Left;
                case TileItemContentAlignment.BottomCenter: return TextFormatFlags.Bottom | TextFormatFlags.HorizontalCenter;
                case TileItemContentAlignment.BottomRight: return TextFormatFlags.Bottom | TextFormatFlags.Right;
                default: return TextFormatFlags.Top | TextFormatFlags.Left;
            }
        }

        private static void DrawImage(Graphics g, Image img, Rectangle r, TileItemContentAlignment align, TileItemImageScaleMode mode, Size size)
        {
            Size s = size.IsEmpty ? img.Size : size;
            if (mode == TileItemImageScaleMode.Stretch) { g.DrawImage(img, r); return; }
            if (mode == TileItemImageScaleMode.ZoomInside || mode == TileItemImageScaleMode.Squeeze && (s.Width > r.Width || s.Height > r.Height) || s.Width > r.Width || s.Height > r.Height)
            {
                float k = Math.Min(r.Width / (float)Math.Max(1, s.Width), r.Height / (float)Math.Max(1, s.Height));
                s = new Size(Math.Max(1, (int)(s.Width * k)), Math.Max(1, (int)(s.Height * k)));
            }
            var f = AlignFlags(align == TileItemContentAlignment.Default ? TileItemContentAlignment.MiddleCenter : align);
            int x = (f & TextFormatFlags.HorizontalCenter) != 0 ? r.Left + (r.Width - s.Width) / 2 : (f & TextFormatFlags.Right) != 0 ? r.Right - s.Width : r.Left;
            int y = (f & TextFormatFlags.VerticalCenter) != 0 ? r.Top + (r.Height - s.Height) / 2 : (f & TextFormatFlags.Bottom) != 0 ? r.Bottom - s.Height : r.Top;
            g.DrawImage(img, new Rectangle(x, y, s.Width, s.Height));
        }
        #endregion

        #region hit testing and input
        /// <summary>The tile (and element) at a point of the grid control.</summary>
        public TileViewHitInfo CalcHitInfo(Point pt)
        {
            var hi = new TileViewHitInfo { HitPoint = pt };
            if (GridControl == null) return hi;
            CalcLayout(GridControl.ViewArea());
            hi.HitTest = TileControlHitTest.Control;
            foreach (var p in places)
            {
                if (!p.Bounds.Contains(pt)) continue;
                var item = BuildItem(p.Handle);
                hi.HitTest = TileControlHitTest.Item;
                hi.RowHandle = p.Handle;
                hi.Item = item;
                var info = new TileViewItemInfo(item, p.Bounds);
                var inner = new Rectangle(p.Bounds.Left + OptionsTiles.ItemPadding.Left, p.Bounds.Top + OptionsTiles.ItemPadding.Top,
                    Math.Max(1, p.Bounds.Width - OptionsTiles.ItemPadding.Horizontal), Math.Max(1, p.Bounds.Height - OptionsTiles.ItemPadding.Vertical));
                foreach (TileItemElement el in item.Elements)
                {
                    var cell = CellBounds(inner, item.Template?.Columns ?? TileColumns, item.Template?.Rows ?? TileRows, item.Template?.Spans ?? TileSpans, el.ColumnIndex, el.RowIndex);
                    var font = el.Appearance.Normal.Font ?? GridControl.Font;
                    var ts = TextRenderer.MeasureText(el.Text ?? "", font, cell.Size, AlignFlags(el.TextAlignment) | TextFormatFlags.WordBreak);
                    info.Elements.Add(new TileViewElementInfo(el, cell, TextBoundsIn(cell, ts, el.TextAlignment)));
                }
                hi.ItemInfo = info;
                break;
            }
            return hi;
        }

        private static Rectangle TextBoundsIn(Rectangle cell, Size ts, TileItemContentAlignment a)
        {
            var f = AlignFlags(a);
            int w = Math.Min(ts.Width, cell.Width), h = Math.Min(ts.Height, cell.Height);
            int x = (f & TextFormatFlags.HorizontalCenter) != 0 ? cell.Left + (cell.Width - w) / 2 : (f & TextFormatFlags.Right) != 0 ? cell.Right - w : cell.Left;
            int y = (f & TextFormatFlags.VerticalCenter) != 0 ? cell.Top + (cell.Height - h) / 2 : (f & TextFormatFlags.Bottom) != 0 ? cell.Bottom - h : cell.Top;
            return new Rectangle(x, y, w, h);
        }

        private TilePlace PlaceAt(Point pt)
        {
            if (GridControl == null) return null;
            CalcLayout(GridControl.ViewArea());
            return places.Find(p => p.Bounds.Contains(pt));
        }

        internal override void HandleMouseDown(MouseEventArgs e)
        {
            base.HandleMouseDown(e);
            var p = PlaceAt(e.Location);
            if (p == null) return;
            var item = BuildItem(p.Handle);
            p.Item = item;
            var g = GridControl.CreateGraphics();
            DrawButtons(g, p, GridControl.Font);
            g.Dispose();
            foreach (var b in p.Buttons)
                if (b.Value.Contains(e.Location))
                {
                    var args = new ContextItemClickEventArgs(b.Key, item) { ScreenBounds = GridControl.RectangleToScreen(b.Value) };
                    ContextButtonClick?.Invoke(this, args);
                    b.Key.RaiseClick(args);
                    return;
                }
            if (!item.Enabled) return;
            pressHandle = p.Handle; pressPoint = e.Location; dragHandle = OptionsDragDrop.AllowDrag ? p.Handle : GridControl.InvalidRowHandle;
            if (MultiSelectEnabled)
            {
                if ((Control.ModifierKeys & Keys.Control) != 0) InvertRowSelection(p.Handle);
                else { BeginSelection(); ClearSelection(); SelectRow(p.Handle); EndSelection(); }
            }
            FocusedRowHandle = p.Handle;
            if (e.Button == MouseButtons.Left) ItemPress?.Invoke(this, new TileViewItemClickEventArgs(item));
            Invalidate();
        }

        internal override void HandleMouseMove(MouseEventArgs e)
        {
            base.HandleMouseMove(e);
            if (dragHandle != GridControl.InvalidRowHandle && e.Button == MouseButtons.Left &&
                (Math.Abs(e.X - pressPoint.X) > SystemInformation.DragSize.Width || Math.Abs(e.Y - pressPoint.Y) > SystemInformation.DragSize.Height))
                dragging = true;
            if (ContextButtonOptions.ItemCursor != null && GridControl != null)
            {
                bool over = drawnButtons.Exists(r => r.Contains(e.Location));
                if (over != buttonCursorShown) { GridControl.Cursor = over ? ContextButtonOptions.ItemCursor : Cursors.Default; buttonCursorShown = over; }
            }
            var p = PlaceAt(e.Location);
            int h = p?.Handle ?? GridControl.InvalidRowHandle;
            if (h != hoverHandle) { hoverHandle = h; if (OptionsTiles.AllowItemHover) Invalidate(); }
        }

        internal override void HandleMouseLeave() { hoverHandle = GridControl.InvalidRowHandle; Invalidate(); base.HandleMouseLeave(); }

        internal override void HandleMouseUp(MouseEventArgs e)
        {
            base.HandleMouseUp(e);
            int pressed = pressHandle, dragged = dragHandle;
            bool wasDragging = dragging;
            pressHandle = dragHandle = GridControl.InvalidRowHandle; dragging = false;
            var p = PlaceAt(e.Location);
            if (wasDragging) { if (p != null && p.Handle != dragged) DropItem(dragged, p.Handle); Invalidate(); return; }
            if (p == null || p.Handle != pressed) { Invalidate(); return; }
            var item = BuildItem(p.Handle);
            if (e.Button == MouseButtons.Right) ItemRightClick?.Invoke(this, new TileViewItemClickEventArgs(item));
            else ItemClick?.Invoke(this, new TileViewItemClickEventArgs(item));
            Invalidate();
        }

        internal override void HandleDoubleClick(EventArgs e)
        {
            if (GridControl != null)
            {
                var p = PlaceAt(GridControl.PointToClient(Control.MousePosition));
                if (p != null) ItemDoubleClick?.Invoke(this, new TileViewItemClickEventArgs(BuildItem(p.Handle)));
            }
            base.HandleDoubleClick(e);
        }

        /// <summary>Moves the dragged row to the target's place in the list and raises ItemDrop.</summary>
        private void DropItem(int fromHandle, int toHandle)
        {
            int from = GetDataSourceRowIndex(fromHandle), to = GetDataSourceRowIndex(toHandle);
            if (from < 0 || to < 0) return;
            var before = new BeforeItemDropEventArgs(fromHandle, toHandle);
            BeforeItemDrop?.Invoke(this, before);
            if (before.Handled) return;
            var l = List;
            // Reordering happens only for an unsorted DataView or for a writable, resizable IList.
            // For any other source the drop is silently skipped and ItemDrop is not raised.
            if (l is DataView dv && string.IsNullOrEmpty(dv.Sort))
            {
                var table = dv.Table;
                var row = dv[from].Row;
                var target = dv[to].Row;
                var copy = table.NewRow();
                copy.ItemArray = row.ItemArray;
                table.Rows.Remove(row);
                int at = table.Rows.IndexOf(target);
                table.Rows.InsertAt(copy, from < to ? at + 1 : at);
            }
            else if (!(l is DataView) && !l.IsFixedSize && !l.IsReadOnly)
            {
                var o = l[from];
                l.RemoveAt(from);
                l.Insert(to, o);
            }
            else return;
            RefreshData();
            FocusedRowHandle = GetRowHandle(to);
            ItemDrop?.Invoke(this, new ItemDropEventArgs(fromHandle, FocusedRowHandle));
        }

        internal override void HandleKeyDown(KeyEventArgs e)
        {
            base.HandleKeyDown(e);
            if (e.Handled) return;
            int perLine = 1;
            // The tiles per line are counted as the places sharing the first tile's Top, so in
            // Kanban mode Up and Down step by the number of groups rather than moving within a
            // column.
            if (places.Count > 1) { int top = places[0].Bounds.Top; perLine = Math.Max(1, places.FindAll(x => x.Bounds.Top == top).Count); }
            switch (e.KeyCode)
            {
                case Keys.Right: MoveBy(1); e.Handled = true; break;
                case Keys.Left: MoveBy(-1); e.Handled = true; break;
                case Keys.Down: MoveBy(perLine); e.Handled = true; break;
                case Keys.Up: MoveBy(-perLine); e.Handled = true; break;
                case Keys.Enter:
                case Keys.Space:
                    if (IsValidRowHandle(FocusedRowHandle)) { ItemClick?.Invoke(this, new TileViewItemClickEventArgs(BuildItem(FocusedRowHandle))); e.Handled = true; }
                    break;
            }
        }

        public override void MakeRowVisible(int rowHandle)
        {
            if (GridControl == null || GridControl.MainView != this) return;
            var area = GridControl.ViewArea();
            CalcLayout(area);
            var p = places.Find(x => x.Handle == rowHandle);
            if (p == null) return;
            if (p.Bounds.Top < area.Top) GridControl.ScrollTo(ScrollOffset - (area.Top - p.Bounds.Top));
            else if (p.Bounds.Bottom > area.Bottom) GridControl.ScrollTo(ScrollOffset + p.Bounds.Bottom - area.Bottom);
        }
        #endregion
    }

    public partial class TileViewItemClickEventArgs : EventArgs
    {
        public TileViewItemClickEventArgs(TileViewItem item) { Item = item; }
        public TileViewItem Item { get; private set; }
    }
    public delegate void TileViewItemClickEventHandler(object sender, TileViewItemClickEventArgs e);

    public partial class TileViewItemCustomizeEventArgs : EventArgs
    {
        public TileViewItemCustomizeEventArgs(TileViewItem item, int rowHandle) { Item = item; RowHandle = rowHandle; }
        public TileViewItem Item { get; private set; }
        public int RowHandle { get; private set; }
    }
    public delegate void TileViewItemCustomizeEventHandler(object sender, TileViewItemCustomizeEventArgs e);

    public partial class TileViewContextButtonCustomizeEventArgs : EventArgs
    {
        public TileViewContextButtonCustomizeEventArgs(ContextItem item, int rowHandle) { Item = item; RowHandle = rowHandle; }
        public ContextItem Item { get; private set; }
        public int RowHandle { get; private set; }
    }
    public delegate void TileViewContextButtonCustomizeEventHandler(object sender, TileViewContextButtonCustomizeEventArgs e);

    /// <summary>Lets a handler choose, per row, which of the view's Templates its tile uses.</summary>
    public partial class TileViewCustomItemTemplateEventArgs : EventArgs
    {
        private readonly TileView view;
        public TileViewCustomItemTemplateEventArgs(int rowHandle, TileView view) { RowHandle = rowHandle; this.view = view; }
        public int RowHandle { get; private set; }
        public ItemTemplate Template { get; set; }
        public ItemTemplateCollection Templates => view.Templates;
    }
    public delegate void TileViewCustomItemTemplateEventHandler(object sender, TileViewCustomItemTemplateEventArgs e);

    public partial class ItemDropEventArgs : EventArgs
    {
        public ItemDropEventArgs(int prevRowHandle, int newRowHandle) { PrevRowHandle = prevRowHandle; NewRowHandle = newRowHandle; }
        public int PrevRowHandle { get; private set; }
        public int NewRowHandle { get; private set; }
    }
    public delegate void ItemDropEventHandler(object sender, ItemDropEventArgs e);

    public partial class BeforeItemDropEventArgs : EventArgs
    {
        public BeforeItemDropEventArgs(int rowHandle, int targetRowHandle) { RowHandle = rowHandle; TargetRowHandle = targetRowHandle; }
        public int RowHandle { get; private set; }
        public int TargetRowHandle { get; private set; }
        public bool Handled { get; set; }
    }
    public delegate void BeforeItemDropEventHandler(object sender, BeforeItemDropEventArgs e);
}

namespace DevExpress.XtraGrid.Views.Tile.ViewInfo
{
    /// <summary>What a point of a tile view lies on.</summary>
    public partial class TileViewHitInfo
    {
        public TileControlHitTest HitTest { get; internal set; }
        public Point HitPoint { get; internal set; }
        public int RowHandle { get; internal set; } = GridControl.InvalidRowHandle;
        public TileViewItem Item { get; internal set; }
        public TileViewItemInfo ItemInfo { get; internal set; }
        public bool InItem => HitTest == TileControlHitTest.Item;
        public bool IsValid => HitTest != TileControlHitTest.None;
    }

    /// <summary>A drawn tile: its bounds and its elements' bounds.</summary>
    public partial class TileViewItemInfo
    {
        public TileViewItemInfo(TileViewItem item, Rectangle bounds) { Item = item; Bounds = bounds; }
        public TileViewItem Item { get; private set; }
        public Rectangle Bounds { get; private set; }
        public List<TileViewElementInfo> Elements { get; } = new List<TileViewElementInfo>();
    }

    public partial class TileViewElementInfo
    {
        public TileViewElementInfo(TileItemElement element, Rectangle bounds, Rectangle textBounds) { Element = element; EntireElementBounds = bounds; TextBounds = textBounds; }
        public TileItemElement Element { get; private set; }
        public Rectangle EntireElementBounds { get; private set; }
        public Rectangle TextBounds { get; private set; }
    }
}
