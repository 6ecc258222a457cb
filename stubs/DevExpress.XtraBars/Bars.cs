// Stand-in for DevExpress.XtraBars bar items (buttons, static, edit and sub-menu items, links), their click events and the form assistant.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarItemLinkAlignment { Default, Left, Right, Near, Far }
    public enum BarStaticItemSize { None, Content, Spring }
    public enum RibbonItemStyles { Default = 0, Large = 1, SmallWithText = 2, SmallWithoutText = 4, All = 7 }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    /// <summary>The item (and link) that the user clicked.</summary>
    public partial class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; private set; }
        public BarItemLink Link { get; private set; }
    }

    /// <summary>The images of a bar item.</summary>
    public partial class BarItemImageOptions : ImageOptionsBase
    {
        public DevExpress.XtraEditors.ImageAlignToText ImageToTextAlignment { get; set; }
        public int ImageToTextIndent { get; set; }
        public Point Location { get; set; }
    }

    /// <summary>A command shown on ribbons, status bars and menus; raises ItemClick when the user clicks one of its links.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public partial class BarItem : Component
    {
        private string caption = "";
        private bool enabled = true;
        private BarItemVisibility visibility = BarItemVisibility.Always;

        public BarItem() { ImageOptions = new BarItemImageOptions(); Appearance = new AppearanceObject(); }

        /// <summary>Raised when caption, image, state or visibility change, so that the links showing the item redraw.</summary>
        internal event EventHandler Changed;
        protected internal void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemDoubleClick;

        public string Name { get; set; } = "";
        public int Id { get; set; }
        public object Tag { get; set; }
        /// <summary>
        /// Hint and SuperTip are only stored here, because none of the controls or menu entries
        /// this stub builds gets a tooltip. In DevExpress they are shown as the item's tooltip.
        /// </summary>
        public string Hint { get; set; } = "";
        public string Description { get; set; } = "";
        public SuperToolTip SuperTip { get; set; }
        public BarItemLinkAlignment Alignment { get; set; }
        public RibbonItemStyles RibbonStyle { get; set; }
        public AppearanceObject Appearance { get; private set; }
        public BarItemImageOptions ImageOptions { get; private set; }
        public Guid CategoryGuid { get; set; }
        public bool AllowHtmlText { get; set; }

        public string Caption { get => caption; set { caption = value ?? ""; OnChanged(); } }
        public bool Enabled { get => enabled; set { enabled = value; OnChanged(); } }
        public BarItemVisibility Visibility { get => visibility; set { visibility = value; OnChanged(); } }
        public Image Glyph { get => ImageOptions.Image; set { ImageOptions.Image = value; OnChanged(); } }
        public Image LargeGlyph { get => ImageOptions.LargeImage; set { ImageOptions.LargeImage = value; OnChanged(); } }

        /// <summary>True where the item shows at run time.</summary>
        public bool IsVisibleAtRuntime { get { return visibility == BarItemVisibility.Always || visibility == BarItemVisibility.OnlyInRuntime; } }

        public void PerformClick() { PerformClick(null); }

        /// <summary>Raises ItemClick as a click on the given link does.</summary>
        public virtual void PerformClick(BarItemLink link)
        {
            if (!enabled) return;
            ItemClick?.Invoke(this, new ItemClickEventArgs(this, link));
        }

        protected internal void RaiseDoubleClick(BarItemLink link) { ItemDoubleClick?.Invoke(this, new ItemClickEventArgs(this, link)); }

        public void Refresh() { OnChanged(); }

        /// <summary>The control that shows a link of this item on a ribbon or status bar.</summary>
        protected internal virtual Control CreateLinkControl(BarItemLink link, bool large)
        {
            // DevExpress paints each item link itself inside its bar, ribbon or status bar
            // control. This stub instead gives every link its own WinForms Button, so sizing,
            // skins and hover effects differ from the library.
            var b = new Button
            {
                Text = caption,
                Enabled = enabled,
                AutoSize = true,
                FlatStyle = FlatStyle.Flat,
                Tag = link,
                Image = large ? (ImageOptions.LargeImage ?? ImageOptions.Image) : (ImageOptions.Image ?? ImageOptions.LargeImage),
                TextImageRelation = large ? TextImageRelation.ImageAboveText : TextImageRelation.ImageBeforeText,
                Margin = new Padding(1),
                UseVisualStyleBackColor = true
            };
            b.FlatAppearance.BorderSize = 0;
            if (Appearance.Options.UseBackColor) b.BackColor = Appearance.BackColor;
            if (Appearance.Options.UseForeColor) b.ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) b.Font = Appearance.Font;
            b.Click += (s, e) => PerformClick(link);
            return b;
        }

        /// <summary>The menu entry that shows this item in a drop-down.</summary>
        protected internal virtual ToolStripItem CreateMenuItem(BarItemLink link)
        {
            var mi = new ToolStripMenuItem(caption, ImageOptions.Image ?? ImageOptions.LargeImage) { Enabled = enabled, Tag = link };
            mi.Click += (s, e) => PerformClick(link);
            return mi;
        }

        public override string ToString() { return caption; }
    }

    /// <summary>A push button item.</summary>
    public partial class BarButtonItem : BarItem
    {
        public int LargeWidth { get; set; }
    }

    /// <summary>An item that shows text (and an image) and is not pressed.</summary>
    public partial class BarStaticItem : BarItem
    {
        public BarStaticItemSize AutoSize { get; set; } = BarStaticItemSize.Content;
        public int Width { get; set; }
        public StringAlignment TextAlignment { get; set; } = StringAlignment.Near;

        protected internal override Control CreateLinkControl(BarItemLink link, bool large)
        {
            // Like the button, this Label stands in for a link that DevExpress draws itself, so
            // static items here take WinForms label sizing instead of the status bar's layout.
            var l = new Label
            {
                Text = Caption,
                AutoSize = AutoSize != BarStaticItemSize.None || Width <= 0,
                Image = ImageOptions.Image,
                ImageAlign = ContentAlignment.MiddleLeft,
                TextAlign = ContentAlignment.MiddleLeft,
                Padding = new Padding(ImageOptions.Image != null ? ImageOptions.Image.Width + 2 : 0, 3, 2, 3),
                Enabled = Enabled,
                Tag = link
            };
            if (!l.AutoSize) l.Width = Width;
            if (Appearance.Options.UseForeColor) l.ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseBackColor) l.BackColor = Appearance.BackColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) l.Font = Appearance.Font;
            l.Click += (s, e) => PerformClick(link);
            l.DoubleClick += (s, e) => RaiseDoubleClick(link);
            return l;
        }
    }

    /// <summary>A caption that heads a group of items in a menu.</summary>
    public partial class BarHeaderItem : BarStaticItem { }

    /// <summary>An item hosting an editor given by a repository item; EditValue follows the editor.</summary>
    public partial class BarEditItem : BarItem
    {
        private object editValue;
        private DevExpress.XtraEditors.Repository.RepositoryItem edit;

        public event EventHandler EditValueChanged;

        public DevExpress.XtraEditors.Repository.RepositoryItem Edit { get => edit; set { edit = value; OnChanged(); } }
        public int EditWidth { get; set; } = 100;
        public bool AutoFillWidth { get; set; }

        public object EditValue
        {
            get => editValue;
            set
            {
                if (Equals(editValue, value)) return;
                editValue = value;
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        protected internal override Control CreateLinkControl(BarItemLink link, bool large)
        {
            var panel = new FlowLayoutPanel { AutoSize = true, WrapContents = false, Margin = new Padding(1), Tag = link };
            if (!string.IsNullOrEmpty(Caption)) panel.Controls.Add(new Label { Text = Caption, AutoSize = true, Padding = new Padding(0, 4, 0, 0) });
            Control editor;
            var progress = edit as DevExpress.XtraEditors.Repository.RepositoryItemProgressBar;
            var combo = edit as DevExpress.XtraEditors.Repository.RepositoryItemComboBox;
            if (progress != null)
            {
                var pb = new ProgressBar { Minimum = progress.Minimum, Maximum = Math.Max(progress.Minimum, progress.Maximum), Width = EditWidth > 0 ? EditWidth : 100 };
                EventHandler sync = (s, e) => pb.Value = Math.Min(pb.Maximum, Math.Max(pb.Minimum, ToInt(editValue)));
                sync(null, EventArgs.Empty);
                EditValueChanged += sync;
                pb.Disposed += (s, e) => EditValueChanged -= sync;
                editor = pb;
            }
            else if (combo != null)
            {
                var cb = new ComboBox { Width = EditWidth > 0 ? EditWidth : 100, DropDownStyle = ComboBoxStyle.DropDownList };
                foreach (var i in combo.Items) cb.Items.Add(i);
                cb.SelectedItem = editValue;
                cb.SelectedIndexChanged += (s, e) => EditValue = cb.SelectedItem;
                editor = cb;
            }
            else if (editValue is bool)
            {
                var cb = new CheckBox { Checked = (bool)editValue, AutoSize = true };
                cb.CheckedChanged += (s, e) => EditValue = cb.Checked;
                EventHandler sync = (s, e) => { if (editValue is bool) cb.Checked = (bool)editValue; };
                EditValueChanged += sync;
                cb.Disposed += (s, e) => EditValueChanged -= sync;
                editor = cb;
            }
            else
            {
                var tb = new TextBox { Text = Convert.ToString(editValue), Width = EditWidth > 0 ? EditWidth : 100 };
                tb.TextChanged += (s, e) => { if (!(editValue is DateTime) && !IsNumber(editValue)) EditValue = tb.Text; };
                tb.Validated += (s, e) => EditValue = ParseLike(tb.Text, editValue);
                EventHandler sync = (s, e) => { var t = Convert.ToString(editValue); if (tb.Text != t) tb.Text = t; };
                EditValueChanged += sync;
                tb.Disposed += (s, e) => EditValueChanged -= sync;
                editor = tb;
            }
            editor.Enabled = Enabled;
            panel.Controls.Add(editor);
            return panel;
        }

        private static int ToInt(object v)
        {
            if (v == null || v is DBNull) return 0;
            try { return Convert.ToInt32(v); } catch (FormatException) { return 0; } catch (InvalidCastException) { return 0; }
        }

        private static bool IsNumber(object v) { return v is int || v is long || v is decimal || v is double || v is float || v is short; }

        /// <summary>Reads the typed text as a value of the same type as the current one.</summary>
        private static object ParseLike(string text, object current)
        {
            try
            {
                if (current is DateTime) return DateTime.Parse(text);
                if (IsNumber(current)) return Convert.ChangeType(decimal.Parse(text), current.GetType());
            }
            catch (FormatException) { return current; }
            return text;
        }
    }

    /// <summary>An item that opens a drop-down menu of other items.</summary>
    public partial class BarSubItem : BarItem
    {
        public BarSubItem() { ItemLinks = new BarItemLinkCollection(); LinksPersistInfo = new LinksInfo(ItemLinks); }
        public BarItemLinkCollection ItemLinks { get; private set; }
        public LinksInfo LinksPersistInfo { get; private set; }


        /// <summary>The drop-down with this item's links.</summary>
        internal ContextMenuStrip CreateMenu()
        {
            var menu = new ContextMenuStrip();
            foreach (BarItemLink l in ItemLinks)
            {
                // Only the item's visibility is checked, and the link's own Visible flag is
                // ignored. In DevExpress, a link whose Visible is false is hidden even when its
                // item is visible.
                if (!l.Item.IsVisibleAtRuntime) continue;
                if (l.BeginGroup && menu.Items.Count > 0) menu.Items.Add(new ToolStripSeparator());
                menu.Items.Add(l.Item.CreateMenuItem(l));
            }
            return menu;
        }

        protected internal override Control CreateLinkControl(BarItemLink link, bool large)
        {
            var b = (Button)base.CreateLinkControl(link, large);
            b.Text = Caption + " \u25BE";
            b.Click += (s, e) =>
            {
                CreateMenu().Show(b, new Point(0, b.Height));
            };
            return b;
        }

        protected internal override ToolStripItem CreateMenuItem(BarItemLink link)
        {
            var mi = new ToolStripMenuItem(Caption, ImageOptions.Image) { Enabled = Enabled };
            foreach (BarItemLink l in ItemLinks)
                if (l.Item.IsVisibleAtRuntime) mi.DropDownItems.Add(l.Item.CreateMenuItem(l));
            return mi;
        }
    }

    /// <summary>Items shown side by side as one block.</summary>
    public partial class BarButtonGroup : BarItem
    {
        public BarButtonGroup() { ItemLinks = new BarItemLinkCollection(); }
        public BarItemLinkCollection ItemLinks { get; private set; }

        protected internal override Control CreateLinkControl(BarItemLink link, bool large)
        {
            var p = new FlowLayoutPanel { AutoSize = true, WrapContents = false, Margin = new Padding(1), Tag = link };
            foreach (BarItemLink l in ItemLinks)
                if (l.Item.IsVisibleAtRuntime) p.Controls.Add(l.Item.CreateLinkControl(l, false));
            return p;
        }
    }

    /// <summary>One appearance of an item in a container (ribbon group, status bar, menu).</summary>
    public partial class BarItemLink
    {
        public BarItemLink(BarItem item) { Item = item; }
        public BarItem Item { get; private set; }
        public bool BeginGroup { get; set; }
        public string Caption { get { return Item.Caption; } set { Item.Caption = value; } }
        public bool Visible { get; set; } = true;
        public object Data { get; set; }
    }

    /// <summary>The links of a container; Add returns the new link.</summary>
    public partial class BarItemLinkCollection : CollectionBase
    {
        /// <summary>Raised when links are added or removed, or an item of a link changes.</summary>
        internal event EventHandler Changed;

        internal void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public BarItemLink this[int index] { get { return (BarItemLink)List[index]; } }

        public BarItemLink Add(BarItem item) { return Add(item, false); }

        public BarItemLink Add(BarItem item, bool beginGroup)
        {
            var link = new BarItemLink(item) { BeginGroup = beginGroup };
            List.Add(link);
            return link;
        }

        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }

        public void Remove(BarItem item)
        {
            for (int i = Count - 1; i >= 0; i--) if (this[i].Item == item) RemoveAt(i);
        }

        public void Remove(BarItemLink link) { List.Remove(link); }

        public bool Contains(BarItem item)
        {
            foreach (BarItemLink l in List) if (l.Item == item) return true;
            return false;
        }

        protected override void OnInsertComplete(int index, object value)
        {
            ((BarItemLink)value).Item.Changed += ItemChanged;
            OnChanged();
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            ((BarItemLink)value).Item.Changed -= ItemChanged;
            OnChanged();
        }

        protected override void OnClear()
        {
            foreach (BarItemLink l in List) l.Item.Changed -= ItemChanged;
        }

        protected override void OnClearComplete() { OnChanged(); }

        private void ItemChanged(object sender, EventArgs e) { OnChanged(); }
    }

    /// <summary>The designer's record of a link: the item and whether a group starts at it.</summary>
    public partial class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) : this(item, false) { }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public BarItem Item { get; set; }
        public bool BeginGroup { get; set; }
    }

    /// <summary>Link records of a sub-menu; adding one adds its link.</summary>
    public partial class LinksInfo : List<LinkPersistInfo>
    {
        private readonly BarItemLinkCollection links;
        public LinksInfo(BarItemLinkCollection links) { this.links = links; }

        public new void Add(LinkPersistInfo info) { base.Add(info); links.Add(info.Item, info.BeginGroup); }

        public new void AddRange(IEnumerable<LinkPersistInfo> infos) { foreach (var i in infos) Add(i); }
    }

    /// <summary>The items a ribbon or bar manager owns.</summary>
    public partial class BarItems : CollectionBase
    {
        public BarItem this[int index] { get { return (BarItem)List[index]; } }

        public BarItem this[string name]
        {
            get
            {
                foreach (BarItem i in List) if (i.Name == name) return i;
                return null;
            }
        }

        public int Add(BarItem item) { return List.Add(item); }
        public void AddRange(BarItem[] items) { foreach (var i in items) if (!List.Contains(i)) List.Add(i); }
        public void Remove(BarItem item) { List.Remove(item); }
        public bool Contains(BarItem item) { return List.Contains(item); }
    }

    /// <summary>Designer helper placed on forms; it does no work at run time.</summary>
    public partial class FormAssistant : Component
    {
        public FormAssistant() { }
        public FormAssistant(IContainer container) { container?.Add(this); }
    }
}
