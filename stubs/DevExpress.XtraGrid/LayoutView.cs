// Stand-in for DevExpress.XtraGrid.Views.Layout and .Views.Card: views that draw each row as a card of fields, with card clicks, per-card layout changes and hit info.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Layout.Events;
using DevExpress.XtraGrid.Views.Layout.ViewInfo;
using DevExpress.XtraLayout;

namespace DevExpress.XtraGrid.Views.Base
{
    /// <summary>The common part of the card views: cards laid out in lines, each a set of field boxes, clicked and custom-drawn.</summary>
    public abstract partial class CardsViewBase : ColumnView
    {
        /// <summary>A card placed on the grid: its row, bounds, caption and field boxes.</summary>
        internal sealed class CardPlace
        {
            public int Handle;
            public Rectangle Bounds, CaptionBounds;
            public readonly List<FieldPlace> Fields = new List<FieldPlace>();
        }
        internal sealed class FieldPlace { public GridColumn Column; public Rectangle Bounds, CaptionBounds, ValueBounds; }

        internal readonly List<CardPlace> cards = new List<CardPlace>();
        private int contentHeight;

        public event RowCellCustomDrawEventHandler CustomDrawCardFieldValue;

        internal abstract int CardWidthFor(Rectangle area);
        internal abstract int CardsPerLine(Rectangle area, int cardWidth);
        internal abstract int HorzInterval { get; }
        internal abstract int VertInterval { get; }
        internal abstract bool CaptionShown { get; }
        /// <summary>The field boxes of a card, relative to the card's body.</summary>
        internal abstract List<FieldPlace> CardFields(int handle, int cardWidth, Font font);
        internal abstract int MinCardHeight { get; }
        internal virtual string CardCaptionText(int handle) { return ""; }
        internal abstract AppearanceObject CardAppearance { get; }
        internal abstract AppearanceObject CaptionAppearance { get; }
        internal abstract AppearanceObject FieldValueAppearance { get; }
        internal abstract AppearanceObject FieldCaptionAppearance { get; }
        internal virtual AppearanceObject FieldValueStyle(int handle, GridColumn column, AppearanceObject appearance) { return appearance; }

        internal Font ViewFont => GridControl?.Font ?? Control.DefaultFont;

        internal void CalcLayout(Rectangle area)
        {
            EnsureData();
            cards.Clear();
            int w = Math.Max(40, CardWidthFor(area));
            int perLine = Math.Max(1, CardsPerLine(area, w));
            int captionH = CaptionShown ? (CaptionAppearance.Font ?? ViewFont).Height + 8 : 0;
            int x0 = area.Left + 4, y = area.Top + 4 - ScrollOffset, col = 0, lineH = 0;
            foreach (var h in VisibleHandles)
            {
                if (h < 0) continue;
                var fields = CardFields(h, w, ViewFont);
                int bodyH = 0;
                foreach (var f in fields) bodyH = Math.Max(bodyH, f.Bounds.Bottom);
                int ch = Math.Max(MinCardHeight, captionH + bodyH + 4);
                var card = new CardPlace { Handle = h, Bounds = new Rectangle(x0 + col * (w + HorzInterval), y, w, ch) };
                card.CaptionBounds = new Rectangle(card.Bounds.Left, card.Bounds.Top, w, captionH);
                foreach (var f in fields)
                {
                    f.Bounds.Offset(card.Bounds.Left, card.Bounds.Top + captionH);
                    f.CaptionBounds.Offset(card.Bounds.Left, card.Bounds.Top + captionH);
                    f.ValueBounds.Offset(card.Bounds.Left, card.Bounds.Top + captionH);
                    card.Fields.Add(f);
                }
                cards.Add(card);
                lineH = Math.Max(lineH, ch);
                if (++col >= perLine) { col = 0; y += lineH + VertInterval; lineH = 0; }
            }
            if (col > 0) y += lineH + VertInterval;
            contentHeight = y + ScrollOffset - area.Top + 4;
        }

        internal override int ContentHeight(Rectangle area)
        {
            int keep = ScrollOffset; ScrollOffset = 0;
            CalcLayout(area);
            ScrollOffset = keep;
            return contentHeight;
        }
        internal override int ScrollStep => Math.Max(10, MinCardHeight / 2);

        internal override void Draw(GraphicsCache cache, Rectangle area)
        {
            var g = cache.Graphics;
            CalcLayout(area);
            g.FillRectangle(SystemBrushes.Window, area);
            foreach (var c in cards)
            {
                if (c.Bounds.Bottom < area.Top || c.Bounds.Top > area.Bottom) continue;
                bool focused = c.Handle == FocusedRowHandle;
                var back = CardAppearance.BackColor.IsEmpty ? Color.FromArgb(248, 248, 248) : CardAppearance.BackColor;
                using (var b = new SolidBrush(back)) g.FillRectangle(b, c.Bounds);
                if (c.CaptionBounds.Height > 0)
                {
                    string caption = CardCaptionText(c.Handle);
                    // Every card's caption is drawn with the CardCaption appearance. This drawing
                    // code does not apply FocusedCardCaption or SelectedCardCaption, which
                    // DevExpress uses for the focused and selected cards.
                    var ce = new DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs(cache, c.CaptionBounds, CaptionAppearance, c.Handle, caption);
                    RaiseCustomDrawCardCaption(ce);
                    if (!ce.Handled)
                    {
                        var cb = ce.Appearance.BackColor.IsEmpty ? SystemColors.Control : ce.Appearance.BackColor;
                        using (var b = new SolidBrush(cb)) g.FillRectangle(b, c.CaptionBounds);
                        TextRenderer.DrawText(g, ce.CardCaption ?? "", ce.Appearance.Font ?? ViewFont, Rectangle.Inflate(c.CaptionBounds, -4, 0),
                            ce.Appearance.ForeColor.IsEmpty ? SystemColors.ControlText : ce.Appearance.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                    }
                }
                foreach (var f in c.Fields)
                {
                    if (f.CaptionBounds.Width > 0)
                        TextRenderer.DrawText(g, f.Column.Caption, FieldCaptionAppearance.Font ?? ViewFont, f.CaptionBounds,
                            FieldCaptionAppearance.ForeColor.IsEmpty ? SystemColors.GrayText : FieldCaptionAppearance.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                    var a = new AppearanceObject();
                    Combine(a, CardAppearance); Combine(a, FieldValueAppearance); Combine(a, f.Column.AppearanceCell);
                    a = FieldValueStyle(c.Handle, f.Column, a);
                    object value = GetRowCellValue(c.Handle, f.Column);
                    string text = GetRowCellDisplayText(c.Handle, f.Column);
                    var e = new RowCellCustomDrawEventArgs(cache, f.ValueBounds, a, c.Handle, f.Column, value, text, null, null);
                    CustomDrawCardFieldValue?.Invoke(this, e);
                    if (e.Handled) continue;
                    if (!e.Appearance.BackColor.IsEmpty && e.Appearance.BackColor != back) using (var b = new SolidBrush(e.Appearance.BackColor)) g.FillRectangle(b, f.ValueBounds);
                    if (value is Image img) { g.DrawImage(img, f.ValueBounds); continue; }
                    var flags = TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | TextFormatFlags.VerticalCenter;
                    var ha = e.Appearance.TextOptions.HAlignment;
                    flags |= ha == HorzAlignment.Center ? TextFormatFlags.HorizontalCenter : ha == HorzAlignment.Far ? TextFormatFlags.Right : TextFormatFlags.Left;
                    if (e.Appearance.TextOptions.WordWrap == WordWrap.Wrap) flags |= TextFormatFlags.WordBreak;
                    TextRenderer.DrawText(g, e.DisplayText ?? "", e.Appearance.Font ?? ViewFont, f.ValueBounds, e.Appearance.ForeColor.IsEmpty ? SystemColors.ControlText : e.Appearance.ForeColor, flags);
                }
                using (var p = new Pen(focused ? SystemColors.Highlight : Color.FromArgb(210, 210, 210), focused ? 2 : 1))
                    g.DrawRectangle(p, c.Bounds.Left, c.Bounds.Top, c.Bounds.Width - 1, c.Bounds.Height - 1);
            }
        }

        internal virtual void RaiseCustomDrawCardCaption(DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs e) { }

        internal static void Combine(AppearanceObject target, AppearanceObject source)
        {
            if (source == null) return;
            if (!source.BackColor.IsEmpty && source.Options.UseBackColor) target.BackColor = source.BackColor;
            if (!source.ForeColor.IsEmpty && source.Options.UseForeColor) target.ForeColor = source.ForeColor;
            if (source.Font != null && source.Options.UseFont) target.Font = source.Font;
            if (source.Options.UseTextOptions)
            {
                target.Options.UseTextOptions = true;
                target.TextOptions.HAlignment = source.TextOptions.HAlignment; target.TextOptions.VAlignment = source.TextOptions.VAlignment;
                target.TextOptions.WordWrap = source.TextOptions.WordWrap;
            }
        }

        internal CardPlace CardAt(Point pt)
        {
            if (GridControl == null) return null;
            CalcLayout(GridControl.ViewArea());
            return cards.Find(c => c.Bounds.Contains(pt));
        }

        internal override void HandleMouseDown(MouseEventArgs e)
        {
            base.HandleMouseDown(e);
            var c = CardAt(e.Location);
            if (c == null) return;
            if (MultiSelectEnabled) { BeginSelection(); ClearSelection(); SelectRow(c.Handle); EndSelection(); }
            FocusedRowHandle = c.Handle;
            var f = c.Fields.Find(x => x.Bounds.Contains(e.Location));
            if (f != null) FocusedColumn = f.Column;
            OnCardMouseDown(e, c);
            Invalidate();
        }
        internal virtual void OnCardMouseDown(MouseEventArgs e, CardPlace card) { }

        internal override void HandleKeyDown(KeyEventArgs e)
        {
            base.HandleKeyDown(e);
            if (e.Handled) return;
            switch (e.KeyCode)
            {
                case Keys.Down: case Keys.Right: MoveBy(1); e.Handled = true; break;
                case Keys.Up: case Keys.Left: MoveBy(-1); e.Handled = true; break;
            }
        }

        public override void MakeRowVisible(int rowHandle)
        {
            if (GridControl == null || GridControl.MainView != this) return;
            var area = GridControl.ViewArea();
            CalcLayout(area);
            var c = cards.Find(x => x.Handle == rowHandle);
            if (c == null) return;
            if (c.Bounds.Top < area.Top) GridControl.ScrollTo(ScrollOffset - (area.Top - c.Bounds.Top));
            else if (c.Bounds.Bottom > area.Bottom) GridControl.ScrollTo(ScrollOffset + Math.Min(c.Bounds.Top - area.Top, c.Bounds.Bottom - area.Bottom));
        }
    }
}

namespace DevExpress.XtraGrid.Views.Layout
{
    public enum LayoutViewMode { SingleRecord, Row, Column, MultiRow, MultiColumn, Carousel }
    public enum FieldTextAlignMode { AlignGlobal, AlignInGroups, AlignInLayoutControl, AutoSize, CustomSize }
    public enum CardsAlignment { Near, Center, Far }
    public enum LayoutCardArrangeRule { ShowWholeCards, AllowPartialCards }
    public enum FocusRectStyle { Default, None, Card, Field }
    public enum LayoutItemDifferenceType { ItemVisibility, ItemSize, ItemLocation, ItemText }
    public enum LayoutViewHitTest
    {
        None, Card, CardCaption, CardExpandButton, CardCanvasButton, Field, FieldCaption, FieldValue, FieldPopupActionArea, LayoutItem, Bounds
    }

    public partial class LayoutViewOptionsView
    {
        public bool AllowHotTrackFields { get; set; } = true;
        public GridAnimationType AnimationType { get; set; }
        public LayoutCardArrangeRule CardArrangeRule { get; set; }
        public CardsAlignment CardsAlignment { get; set; }
        public ContentAlignment ContentAlignment { get; set; }
        public FocusRectStyle FocusRectStyle { get; set; }
        public bool ShowCardBorderIfCaptionHidden { get; set; } = true;
        public bool ShowCardCaption { get; set; } = true;
        public bool ShowCardExpandButton { get; set; } = true;
        public bool ShowCardLines { get; set; } = true;
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowHeaderPanel { get; set; } = true;
        public LayoutViewMode ViewMode { get; set; } = LayoutViewMode.SingleRecord;
    }
    public partial class LayoutViewOptionsBehavior
    {
        public DefaultBoolean AllowAddRows { get; set; }
        public DefaultBoolean AllowDeleteRows { get; set; }
        public bool AllowExpandCollapse { get; set; } = true;
        public bool AllowRuntimeCustomization { get; set; } = true;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public EditorShowMode EditorShowMode { get; set; }
        public ScrollVisibility ScrollVisibility { get; set; }
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
    }
    public partial class LayoutViewOptionsCustomization
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool ShowGroupCardCaptions { get; set; } = true;
        public bool ShowGroupCardIndents { get; set; } = true;
        public bool ShowGroupCards { get; set; } = true;
        public bool ShowGroupFields { get; set; } = true;
        public bool ShowGroupHiddenItems { get; set; } = true;
        public bool ShowGroupLayout { get; set; } = true;
        public bool ShowGroupLayoutTreeView { get; set; } = true;
        public bool ShowGroupView { get; set; } = true;
        public bool ShowResetShrinkButtons { get; set; } = true;
        public bool ShowSaveLoadLayoutButtons { get; set; } = true;
    }
    public partial class LayoutViewOptionsItemText { public FieldTextAlignMode AlignMode { get; set; } public int TextToControlDistance { get; set; } = 5; }
    public partial class LayoutViewOptionsMultiRecordMode { public bool StretchCardToViewWidth { get; set; } public bool StretchCardToViewHeight { get; set; } public int MaxCardRows { get; set; } public int MaxCardColumns { get; set; } }
    public partial class LayoutViewOptionsSingleRecordMode { public CardsAlignment CardAlignment { get; set; } public bool StretchCardToViewWidth { get; set; } public bool StretchCardToViewHeight { get; set; } }
    public partial class LayoutViewOptionsSelection : ColumnViewOptionsSelection { }

    public partial class LayoutViewAppearances
    {
        public AppearanceObject Card { get; } = new AppearanceObject();
        public AppearanceObject CardCaption { get; } = new AppearanceObject();
        public AppearanceObject FieldCaption { get; } = new AppearanceObject();
        public AppearanceObject FieldValue { get; } = new AppearanceObject();
        public AppearanceObject FocusedCardCaption { get; } = new AppearanceObject();
        public AppearanceObject SelectedCardCaption { get; } = new AppearanceObject();
        public AppearanceObject SeparatorLine { get; } = new AppearanceObject();
        public AppearanceObject ViewBackground { get; } = new AppearanceObject();
    }

    /// <summary>The box of a column on each card: its place and size within the card, caption text and visibility.</summary>
    public partial class LayoutViewField : LayoutControlItem
    {
        public LayoutViewField() { }
        public LayoutViewColumn Column { get; internal set; }
        public string ColumnName => Column?.Name ?? "";
        public string FieldName => Column?.FieldName ?? "";
        public int EditorPreferredWidth { get; set; }
        public DefaultBoolean HighlightFocusedItem { get; set; }
    }

    /// <summary>The template all cards copy: the fields it holds and where they sit.</summary>
    public partial class LayoutViewCard : LayoutControlGroup
    {
        public GroupElementLocation HeaderButtonsLocation { get; set; }
        /// <summary>The row a shown card stands for (cards from GetViewInfo).</summary>
        public int RowHandle { get; internal set; } = GridControl.InvalidRowHandle;
        public bool IsPartiallyVisible { get; internal set; }
    }

    /// <summary>Rows shown as cards whose fields are placed as in the template card.</summary>
    public partial class LayoutView : CardsViewBase
    {
        private LayoutViewCard templateCard;

        public LayoutView() { HiddenItems = new HiddenItemsCollection(); }
        public LayoutView(GridControl gridControl) : this() { GridControl = gridControl; }

        public event CardClickEventHandler CardClick;
        public event LayoutViewCustomCardLayoutEventHandler CustomCardLayout;
        public event LayoutViewFieldValueStyleEventHandler CustomFieldValueStyle;
        /// <summary>
        /// Nothing in this file raises CustomCardCaptionImage, so a handler's Image never reaches a
        /// card caption here. In DevExpress, LayoutView raises this event to supply an image for
        /// each card's caption.
        /// </summary>
        public event LayoutViewCardCaptionImageEventHandler CustomCardCaptionImage;

        public LayoutViewOptionsView OptionsView { get; } = new LayoutViewOptionsView();
        public LayoutViewOptionsBehavior OptionsBehavior { get; } = new LayoutViewOptionsBehavior();
        public LayoutViewOptionsCustomization OptionsCustomization { get; } = new LayoutViewOptionsCustomization();
        public DevExpress.XtraGrid.Views.Grid.ColumnViewOptionsFilter OptionsFilter { get; } = new DevExpress.XtraGrid.Views.Grid.ColumnViewOptionsFilter();
        public LayoutViewOptionsItemText OptionsItemText { get; } = new LayoutViewOptionsItemText();
        public LayoutViewOptionsMultiRecordMode OptionsMultiRecordMode { get; } = new LayoutViewOptionsMultiRecordMode();
        public LayoutViewOptionsSingleRecordMode OptionsSingleRecordMode { get; } = new LayoutViewOptionsSingleRecordMode();
        public new LayoutViewOptionsSelection OptionsSelection { get; } = new LayoutViewOptionsSelection();
        public LayoutViewAppearances Appearance { get; } = new LayoutViewAppearances();
        public HiddenItemsCollection HiddenItems { get; private set; }
        public LayoutViewCard TemplateCard { get => templateCard; set { templateCard = value; LayoutChanged(); } }
        public int CardHorzInterval { get; set; } = 2;
        public int CardVertInterval { get; set; } = 2;
        public Size CardMinSize { get; set; } = new Size(200, 20);
        public bool DetailAutoHeight { get; set; }
        public string CardCaptionFormat { get; set; } = "";

        internal override ColumnViewOptionsSelection SelectionOptions => OptionsSelection;
        internal override bool EditingAllowed => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        public override GridColumn CreateColumn() { return new LayoutViewColumn(); }

        internal override int HorzInterval => CardHorzInterval;
        internal override int VertInterval => CardVertInterval;
        internal override bool CaptionShown => OptionsView.ShowCardCaption;
        internal override int MinCardHeight => Math.Max(CardMinSize.Height, templateCard != null && templateCard.MinSize.Height > 0 ? templateCard.MinSize.Height : 0);
        internal override string CardCaptionText(int handle)
        {
            return string.IsNullOrEmpty(CardCaptionFormat) ? "Record " + (GetVisibleIndex(handle) + 1) : string.Format(CardCaptionFormat, GetVisibleIndex(handle) + 1, DataRowCount);
        }
        internal override AppearanceObject CardAppearance => Appearance.Card;
        internal override AppearanceObject CaptionAppearance => Appearance.CardCaption;
        internal override AppearanceObject FieldValueAppearance => Appearance.FieldValue;
        internal override AppearanceObject FieldCaptionAppearance => Appearance.FieldCaption;

        internal override int CardWidthFor(Rectangle area)
        {
            int w = Math.Max(CardMinSize.Width, templateCard != null && templateCard.MinSize.Width > 0 ? templateCard.MinSize.Width : 0);
            if (OptionsMultiRecordMode.StretchCardToViewWidth || OptionsView.ViewMode == LayoutViewMode.SingleRecord && OptionsSingleRecordMode.StretchCardToViewWidth || OptionsView.ViewMode == LayoutViewMode.Column)
                w = Math.Max(w, area.Width - 8);
            return Math.Min(w, Math.Max(40, area.Width - 8));
        }
        internal override int CardsPerLine(Rectangle area, int cardWidth)
        {
            switch (OptionsView.ViewMode)
            {
                case LayoutViewMode.Column: case LayoutViewMode.SingleRecord: return 1;
                default: return Math.Max(1, (area.Width - 8 + CardHorzInterval) / Math.Max(1, cardWidth + CardHorzInterval));
            }
        }

        /// <summary>The fields a card shows: the template's fields (or every shown column), after CustomCardLayout.</summary>
        internal override List<CardsViewBase.FieldPlace> CardFields(int handle, int cardWidth, Font font)
        {
            var res = new List<CardsViewBase.FieldPlace>();
            var diff = new LayoutViewCardDifferences();
            CustomCardLayout?.Invoke(this, new LayoutViewCustomCardLayoutEventArgs(handle, diff));
            var fields = new List<LayoutViewField>();
            if (templateCard != null) foreach (BaseLayoutItem i in templateCard.Items) if (i is LayoutViewField f && !HiddenItems.Contains(f)) fields.Add(f);
            int lineH = font.Height + 6;
            if (fields.Count > 0)
            {
                int right = 0;
                foreach (var f in fields) right = Math.Max(right, f.Location.X + f.Size.Width);
                double k = right > 0 && right < cardWidth && OptionsMultiRecordMode.StretchCardToViewWidth ? cardWidth / (double)right : 1;
                foreach (var f in fields)
                {
                    if (f.Column == null || f.IsHidden || !diff.IsVisible(f.Name)) continue;
                    var b = new Rectangle((int)(f.Location.X * k), f.Location.Y, (int)(f.Size.Width * k), f.Size.Height);
                    res.Add(MakeField(f.Column, b, f.TextVisible && f.Column.OptionsColumn.ShowCaption ? (f.TextSize.Width > 0 ? f.TextSize.Width : 80) : 0));
                }
                return res;
            }
            int y = 0;
            foreach (var c in VisibleColumnsList())
            {
                var lf = (c as LayoutViewColumn)?.LayoutViewField;
                if (lf != null && (HiddenItems.Contains(lf) || !diff.IsVisible(lf.Name))) continue;
                res.Add(MakeField(c, new Rectangle(0, y, cardWidth, lineH), c.OptionsColumn.ShowCaption ? Math.Min(100, cardWidth / 3) : 0));
                y += lineH;
            }
            return res;
        }

        private static CardsViewBase.FieldPlace MakeField(GridColumn c, Rectangle b, int captionWidth)
        {
            return new CardsViewBase.FieldPlace
            {
                Column = c, Bounds = b,
                CaptionBounds = new Rectangle(b.Left, b.Top, captionWidth, b.Height),
                ValueBounds = new Rectangle(b.Left + captionWidth, b.Top, Math.Max(0, b.Width - captionWidth), b.Height)
            };
        }

        internal override AppearanceObject FieldValueStyle(int handle, GridColumn column, AppearanceObject appearance)
        {
            if (CustomFieldValueStyle == null) return appearance;
            var e = new LayoutViewFieldValueStyleEventArgs(handle, column, appearance);
            CustomFieldValueStyle(this, e);
            return e.Appearance;
        }

        internal override void OnCardMouseDown(MouseEventArgs e, CardsViewBase.CardPlace card)
        {
            CardClick?.Invoke(this, new CardClickEventArgs(e, card.Handle));
        }

        /// <summary>What a point of the view lies on: card, caption, field (and its column).</summary>
        public LayoutViewHitInfo CalcHitInfo(Point pt)
        {
            // This stub only ever returns None, Card, CardCaption, FieldCaption or FieldValue. It
            // never reports the expand button, canvas button, popup action area or LayoutItem hit
            // kinds that DevExpress's LayoutViewHitInfo can carry.
            var hi = new LayoutViewHitInfo { HitPoint = pt };
            var c = CardAt(pt);
            if (c == null) return hi;
            hi.RowHandle = c.Handle;
            hi.HitTest = c.CaptionBounds.Contains(pt) ? LayoutViewHitTest.CardCaption : LayoutViewHitTest.Card;
            var f = c.Fields.Find(x => x.Bounds.Contains(pt));
            if (f != null)
            {
                hi.Column = f.Column;
                hi.HitTest = f.CaptionBounds.Contains(pt) ? LayoutViewHitTest.FieldCaption : LayoutViewHitTest.FieldValue;
            }
            return hi;
        }
        public LayoutViewHitInfo CalcHitInfo(int x, int y) { return CalcHitInfo(new Point(x, y)); }

        /// <summary>The cards as last laid out.</summary>
        public LayoutViewInfo GetViewInfo()
        {
            var info = new LayoutViewInfo();
            if (GridControl == null) return info;
            var area = GridControl.ViewArea();
            CalcLayout(area);
            foreach (var c in cards)
                if (c.Bounds.Bottom > area.Top && c.Bounds.Top < area.Bottom)
                    info.VisibleCards.Add(new LayoutViewCard { RowHandle = c.Handle, Location = c.Bounds.Location, Size = c.Bounds.Size, IsPartiallyVisible = c.Bounds.Top < area.Top || c.Bounds.Bottom > area.Bottom });
            return info;
        }
    }

    /// <summary>Changes made to one card's layout: items shown or hidden by name.</summary>
    public partial class LayoutViewCardDifferences
    {
        private readonly Dictionary<string, bool> visibility = new Dictionary<string, bool>();
        public void AddItemDifference(string itemName, LayoutItemDifferenceType type, object value)
        {
            // Only ItemVisibility differences are kept in this stub. ItemSize, ItemLocation and
            // ItemText values are dropped, unlike DevExpress, where a CustomCardLayout handler can
            // also resize, move or retitle a single card's items.
            if (type == LayoutItemDifferenceType.ItemVisibility && itemName != null) visibility[itemName] = Convert.ToBoolean(value);
        }
        public void Clear() { visibility.Clear(); }
        internal bool IsVisible(string name) { return name == null || !visibility.TryGetValue(name, out var v) || v; }
    }

    public partial class LayoutViewCustomCardLayoutEventArgs : EventArgs
    {
        public LayoutViewCustomCardLayoutEventArgs(int rowHandle, LayoutViewCardDifferences differences) { RowHandle = rowHandle; CardDifferences = differences; }
        public int RowHandle { get; private set; }
        public LayoutViewCardDifferences CardDifferences { get; private set; }
    }
    public delegate void LayoutViewCustomCardLayoutEventHandler(object sender, LayoutViewCustomCardLayoutEventArgs e);

    public partial class LayoutViewFieldValueStyleEventArgs : EventArgs
    {
        public LayoutViewFieldValueStyleEventArgs(int rowHandle, GridColumn column, AppearanceObject appearance) { RowHandle = rowHandle; Column = column; Appearance = appearance; }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public AppearanceObject Appearance { get; private set; }
    }
    public delegate void LayoutViewFieldValueStyleEventHandler(object sender, LayoutViewFieldValueStyleEventArgs e);

    public partial class LayoutViewCardCaptionImageEventArgs : EventArgs
    {
        public LayoutViewCardCaptionImageEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
        public Image Image { get; set; }
    }
    public delegate void LayoutViewCardCaptionImageEventHandler(object sender, LayoutViewCardCaptionImageEventArgs e);
}

namespace DevExpress.XtraGrid.Views.Layout.Events
{
    /// <summary>A click on a card.</summary>
    public partial class CardClickEventArgs : MouseEventArgs
    {
        public CardClickEventArgs(MouseEventArgs me, int rowHandle) : base(me.Button, me.Clicks, me.X, me.Y, me.Delta) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
        public bool Handled { get; set; }
    }
    public delegate void CardClickEventHandler(object sender, CardClickEventArgs e);
}

namespace DevExpress.XtraGrid.Views.Layout.ViewInfo
{
    public partial class LayoutViewHitInfo
    {
        public LayoutViewHitTest HitTest { get; internal set; }
        public Point HitPoint { get; internal set; }
        public int RowHandle { get; internal set; } = GridControl.InvalidRowHandle;
        public GridColumn Column { get; internal set; }
        public bool InCard => RowHandle != GridControl.InvalidRowHandle;
        public bool InField => Column != null;
        public bool InFieldValue => HitTest == LayoutViewHitTest.FieldValue;
        public bool IsValid => HitTest != LayoutViewHitTest.None;
    }

    /// <summary>The cards on screen, first to last.</summary>
    public partial class LayoutViewInfo
    {
        public List<LayoutViewCard> VisibleCards { get; } = new List<LayoutViewCard>();
    }
}

namespace DevExpress.XtraGrid.Views.Card
{
    public partial class CardOptionsView
    {
        public bool ShowCardCaption { get; set; } = true;
        public bool ShowCardExpandButton { get; set; } = true;
        public bool ShowEmptyFields { get; set; } = true;
        public bool ShowFieldCaptions { get; set; } = true;
        public bool ShowFieldHints { get; set; } = true;
        public bool ShowHorzScrollBar { get; set; } = true;
        public bool ShowLines { get; set; } = true;
        public bool ShowQuickCustomizeButton { get; set; } = true;
    }
    public partial class CardOptionsBehavior
    {
        public bool FieldAutoHeight { get; set; }
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AutoHorzWidth { get; set; }
    }
    public partial class CardOptionsSelection : ColumnViewOptionsSelection { }
    public partial class CardViewAppearances
    {
        public AppearanceObject Card { get; } = new AppearanceObject();
        public AppearanceObject CardCaption { get; } = new AppearanceObject();
        public AppearanceObject EmptySpace { get; } = new AppearanceObject();
        public AppearanceObject FieldCaption { get; } = new AppearanceObject();
        public AppearanceObject FieldValue { get; } = new AppearanceObject();
        public AppearanceObject FocusedCardCaption { get; } = new AppearanceObject();
        public AppearanceObject SelectedCardCaption { get; } = new AppearanceObject();
        public AppearanceObject SeparatorLine { get; } = new AppearanceObject();
        public AppearanceObject Row { get; } = new AppearanceObject();
    }

    /// <summary>Rows shown as cards: a caption and a line per shown column.</summary>
    public partial class CardView : CardsViewBase
    {
        public CardView() { }
        public CardView(GridControl gridControl) : this() { GridControl = gridControl; }

        public event CardCaptionCustomDrawEventHandler CustomDrawCardCaption;

        public CardOptionsView OptionsView { get; } = new CardOptionsView();
        public CardOptionsBehavior OptionsBehavior { get; } = new CardOptionsBehavior();
        public new CardOptionsSelection OptionsSelection { get; } = new CardOptionsSelection();
        public CardViewAppearances Appearance { get; } = new CardViewAppearances();
        public int CardWidth { get; set; } = 200;
        public int CardInterval { get; set; } = 10;
        /// <summary>
        /// In this file only MaximumCardColumns limits the layout, through CardsPerLine.
        /// MaximumCardRows is stored and not read here, while DevExpress's CardView also uses it to
        /// cap the number of card rows.
        /// </summary>
        public int MaximumCardColumns { get; set; } = -1;
        public int MaximumCardRows { get; set; } = -1;
        public int FocusedCardTopFieldIndex { get; set; }
        public string CardCaptionFormat { get; set; } = "";

        internal override ColumnViewOptionsSelection SelectionOptions => OptionsSelection;
        internal override bool EditingAllowed => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        internal override int HorzInterval => CardInterval;
        internal override int VertInterval => CardInterval;
        internal override bool CaptionShown => OptionsView.ShowCardCaption;
        internal override int MinCardHeight => 20;
        internal override AppearanceObject CardAppearance => Appearance.Card;
        internal override AppearanceObject CaptionAppearance => Appearance.CardCaption;
        internal override AppearanceObject FieldValueAppearance => Appearance.FieldValue;
        internal override AppearanceObject FieldCaptionAppearance => Appearance.FieldCaption;
        internal override int CardWidthFor(Rectangle area) { return Math.Min(CardWidth, Math.Max(40, area.Width - 8)); }
        internal override int CardsPerLine(Rectangle area, int cardWidth)
        {
            int n = Math.Max(1, (area.Width - 8 + CardInterval) / Math.Max(1, cardWidth + CardInterval));
            return MaximumCardColumns > 0 ? Math.Min(n, MaximumCardColumns) : n;
        }
        internal override string CardCaptionText(int handle)
        {
            return string.IsNullOrEmpty(CardCaptionFormat) ? "Record N " + (GetVisibleIndex(handle) + 1) : string.Format(CardCaptionFormat, GetVisibleIndex(handle) + 1, DataRowCount);
        }
        internal override void RaiseCustomDrawCardCaption(CardCaptionCustomDrawEventArgs e) { CustomDrawCardCaption?.Invoke(this, e); }

        /// <summary>A line per shown column; a line's height fits its font (and wrapped text when FieldAutoHeight).</summary>
        internal override List<CardsViewBase.FieldPlace> CardFields(int handle, int cardWidth, Font font)
        {
            var res = new List<CardsViewBase.FieldPlace>();
            int y = 0;
            int captionW = OptionsView.ShowFieldCaptions ? Math.Min(100, cardWidth / 3) : 0;
            foreach (var c in VisibleColumnsList())
            {
                string text = GetRowCellDisplayText(handle, c);
                if (!OptionsView.ShowEmptyFields && string.IsNullOrEmpty(text)) continue;
                var f = c.AppearanceCell.Font ?? Appearance.FieldValue.Font ?? font;
                int cw = c.OptionsColumn.ShowCaption ? captionW : 0;
                int h = f.Height + 6;
                if (OptionsBehavior.FieldAutoHeight)
                    h = Math.Max(h, TextRenderer.MeasureText(text, f, new Size(Math.Max(1, cardWidth - cw - 4), 0), TextFormatFlags.WordBreak).Height + 6);
                var b = new Rectangle(2, y, cardWidth - 4, h);
                res.Add(new CardsViewBase.FieldPlace { Column = c, Bounds = b, CaptionBounds = new Rectangle(b.Left, b.Top, cw, h), ValueBounds = new Rectangle(b.Left + cw, b.Top, b.Width - cw, h) });
                y += h;
            }
            return res;
        }
    }

    public partial class CardCaptionCustomDrawEventArgs : CustomDrawEventArgs
    {
        public CardCaptionCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, int rowHandle, string cardCaption)
            : base(cache, bounds, appearance, null) { RowHandle = rowHandle; CardCaption = cardCaption; }
        public int RowHandle { get; private set; }
        public string CardCaption { get; set; }
    }
    public delegate void CardCaptionCustomDrawEventHandler(object sender, CardCaptionCustomDrawEventArgs e);
}
