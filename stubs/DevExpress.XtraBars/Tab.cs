// Stand-in for DevExpress.XtraTab: a tab control whose header buttons switch the page shown (pages can be hidden with PageVisible), and the header buttons of groups.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{

    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public partial class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; private set; }
        public XtraTabPage Page { get; private set; }
    }

    /// <summary>A page of an XtraTabControl.</summary>
    [ToolboxItem(false)]
    public partial class XtraTabPage : Panel
    {
        private bool pageVisible = true;
        public XtraTabPage() { Dock = DockStyle.Fill; }
        public XtraTabPage(string text) : this() { Text = text; }

        internal event EventHandler HeaderChanged;

        [Browsable(true)] public override string Text { get => base.Text; set { base.Text = value; HeaderChanged?.Invoke(this, EventArgs.Empty); } }
        public bool PageVisible { get => pageVisible; set { pageVisible = value; HeaderChanged?.Invoke(this, EventArgs.Empty); } }
        public ImageOptionsBase ImageOptions { get; } = new ImageOptionsBase();
    }

    public partial class XtraTabPageCollection : CollectionBase
    {
        private readonly XtraTabControl owner;
        internal XtraTabPageCollection(XtraTabControl owner) { this.owner = owner; }
        public XtraTabPage this[int index] => (XtraTabPage)List[index];
        public XtraTabPage Add() { return Add(""); }
        public XtraTabPage Add(string text) { var p = new XtraTabPage(text); List.Add(p); return p; }
        public void Add(XtraTabPage page) { if (!List.Contains(page)) List.Add(page); }
        public void AddRange(XtraTabPage[] pages) { foreach (var p in pages) Add(p); }
        public void Insert(int index, XtraTabPage page) { List.Insert(index, page); }
        public void Remove(XtraTabPage page) { List.Remove(page); }
        public bool Contains(XtraTabPage page) { return List.Contains(page); }
        public int IndexOf(XtraTabPage page) { return List.IndexOf(page); }
        protected override void OnInsertComplete(int index, object value) { owner.PageAdded((XtraTabPage)value); }
        protected override void OnRemoveComplete(int index, object value) { owner.PageRemoved((XtraTabPage)value); }
        protected override void OnClear() { foreach (XtraTabPage p in new ArrayList(List)) owner.PageRemoved(p); }
    }

    /// <summary>Pages under a header row; a header click (or SelectedTabPage) shows its page and raises SelectedPageChanged.</summary>
    public partial class XtraTabControl : Control, ISupportInitialize
    {
        private readonly FlowLayoutPanel headers = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 28, WrapContents = false };
        private readonly Panel body = new Panel { Dock = DockStyle.Fill };
        private XtraTabPage selected;
        private int initCount;

        public XtraTabControl()
        {
            TabPages = new XtraTabPageCollection(this);
            Controls.Add(body);
            Controls.Add(headers);
        }

        public event TabPageChangedEventHandler SelectedPageChanged;

        public XtraTabPageCollection TabPages { get; private set; }

        public XtraTabPage SelectedTabPage
        {
            get => selected;
            set
            {
                if (value == selected) return;
                if (value != null && !TabPages.Contains(value)) return;
                var old = selected;
                selected = value;
                ShowSelected();
                if (initCount == 0) SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(old, value));
            }
        }

        public int SelectedTabPageIndex
        {
            get => selected == null ? -1 : TabPages.IndexOf(selected);
            set => SelectedTabPage = value >= 0 && value < TabPages.Count ? TabPages[value] : null;
        }

        internal void PageAdded(XtraTabPage page)
        {
            if (page.Parent != body) body.Controls.Add(page);
            page.Dock = DockStyle.Fill;
            page.HeaderChanged -= OnHeaderChanged;
            page.HeaderChanged += OnHeaderChanged;
            if (selected == null && page.PageVisible) selected = page;
            ShowSelected();
        }

        internal void PageRemoved(XtraTabPage page)
        {
            page.HeaderChanged -= OnHeaderChanged;
            if (page.Parent == body) body.Controls.Remove(page);
            if (selected == page) selected = FirstVisible();
            ShowSelected();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is XtraTabPage p && p.Parent == this) { Controls.Remove(p); TabPages.Add(p); }
        }

        private XtraTabPage FirstVisible()
        {
            foreach (XtraTabPage p in TabPages) if (p.PageVisible) return p;
            return null;
        }

        /// <summary>A hidden selected page passes the selection to the first visible one.</summary>
        private void OnHeaderChanged(object sender, EventArgs e)
        {
            if (selected != null && !selected.PageVisible) { SelectedTabPage = FirstVisible(); return; }
            if (selected == null) selected = FirstVisible();
            ShowSelected();
        }

        private void ShowSelected()
        {
            foreach (XtraTabPage p in TabPages) p.Visible = p == selected;
            headers.SuspendLayout();
            var old = new List<Control>();
            foreach (Control c in headers.Controls) old.Add(c);
            headers.Controls.Clear();
            foreach (var c in old) c.Dispose();
            foreach (XtraTabPage p in TabPages)
            {
                if (!p.PageVisible) continue;
                var page = p;
                var r = new RadioButton
                {
                    Appearance = System.Windows.Forms.Appearance.Button, Text = p.Text, AutoSize = true, Checked = p == selected,
                    FlatStyle = FlatStyle.Flat, Image = p.ImageOptions.Image, TextImageRelation = TextImageRelation.ImageBeforeText
                };
                r.Click += (s, e) => SelectedTabPage = page;
                headers.Controls.Add(r);
            }
            headers.ResumeLayout(true);
        }

        public void BeginInit() { initCount++; }
        public void EndInit() { if (initCount > 0) initCount--; ShowSelected(); }
    }
}

namespace DevExpress.XtraTab.Buttons
{
    /// <summary>A button in the caption bar of a group or tab group; its settings live in Properties.</summary>
    public partial class CustomHeaderButton : DevExpress.XtraEditors.ButtonPanel.IBaseButton
    {
        /// <summary>
        /// kind, width, appearance and superTip are ignored here, while the library uses them for
        /// the button's predefined glyph, width, look and super tooltip.
        /// </summary>
        public CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines kind, string caption, int width, bool enabled, bool visible,
            DevExpress.XtraEditors.Controls.EditorButtonImageOptions imageOptions, SerializableAppearanceObject appearance, string toolTip, object tag, SuperToolTip superTip)
        {
            Properties.Caption = caption;
            Properties.Enabled = enabled;
            Properties.Visible = visible;
            Properties.Image = imageOptions?.Image;
            Properties.ToolTip = toolTip ?? "";
            Properties.Tag = tag;
        }

        public DevExpress.XtraEditors.ButtonPanel.BaseButtonProperties Properties { get; } = new DevExpress.XtraEditors.ButtonPanel.BaseButtonProperties();
        public bool IsChecked => Properties.Checked;
    }
}
