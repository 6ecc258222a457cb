// Stand-in for the DevExpress ribbon gallery control: groups of image items shown as thumbnails with captions.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Ribbon.Gallery
{
    public enum GalleryItemAutoSizeMode { Default, None, Vertical, Stretch }
}

namespace DevExpress.XtraBars.Ribbon
{
    public delegate void GalleryItemClickEventHandler(object sender, GalleryItemClickEventArgs e);

    public partial class GalleryItemClickEventArgs : EventArgs
    {
        public GalleryItemClickEventArgs(GalleryItem item) { Item = item; }
        public GalleryItem Item { get; private set; }
    }

    /// <summary>An image with caption and description.</summary>
    public partial class GalleryItem
    {
        public GalleryItem() { }
        public GalleryItem(Image image, string caption, string description) { ImageOptions.Image = image; Caption = caption; Description = description; }
        public string Caption { get; set; } = "";
        public string Description { get; set; } = "";
        public object Tag { get; set; }
        public object Value { get; set; }
        public bool Visible { get; set; } = true;
        public bool Checked { get; set; }
        public ImageOptionsBase ImageOptions { get; } = new ImageOptionsBase();
        public Image Image { get { return ImageOptions.Image; } set { ImageOptions.Image = value; } }
    }

    public partial class GalleryItemCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public GalleryItem this[int index] { get { return (GalleryItem)List[index]; } }
        public int Add(GalleryItem item) { return List.Add(item); }
        public void AddRange(GalleryItem[] items) { foreach (var i in items) List.Add(i); }
        public void Remove(GalleryItem item) { List.Remove(item); }
        protected override void OnInsertComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>A captioned group of gallery items.</summary>
    public partial class GalleryItemGroup
    {
        public GalleryItemGroup() { Items = new GalleryItemCollection(); Items.Changed += (s, e) => Changed?.Invoke(this, e); }
        internal event EventHandler Changed;
        public string Caption { get; set; } = "";
        public bool Visible { get; set; } = true;
        public GalleryItemCollection Items { get; private set; }
    }

    public partial class GalleryItemGroupCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public GalleryItemGroup this[int index] { get { return (GalleryItemGroup)List[index]; } }
        public int Add(GalleryItemGroup group) { return List.Add(group); }
        public void AddRange(GalleryItemGroup[] groups) { foreach (var g in groups) List.Add(g); }
        protected override void OnInsertComplete(int index, object value)
        {
            ((GalleryItemGroup)value).Changed += (s, e) => Changed?.Invoke(this, e);
            Changed?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>The gallery of a gallery control: its groups and item sizing.</summary>
    public partial class GalleryControlGallery
    {
        internal GalleryControlGallery() { Groups = new GalleryItemGroupCollection(); Groups.Changed += (s, e) => Changed?.Invoke(this, e); }
        internal event EventHandler Changed;
        public event GalleryItemClickEventHandler ItemClick;
        public GalleryItemGroupCollection Groups { get; private set; }
        public DevExpress.Utils.Drawing.ImageLayoutMode ItemImageLayout { get; set; }
        public Gallery.GalleryItemAutoSizeMode ItemAutoSizeMode { get; set; }
        public bool UseMaxImageSize { get; set; }
        public bool FixedImageSize { get; set; } = true;
        public Size ItemSize { get; set; } = new Size(100, 100);
        public Size ImageSize { get; set; }
        public int ColumnCount { get; set; }
        internal void RaiseItemClick(GalleryItem item) { ItemClick?.Invoke(this, new GalleryItemClickEventArgs(item)); }
    }

    /// <summary>Shows a gallery's items as thumbnails.</summary>
    public partial class GalleryControl : Control, ISupportInitialize
    {
        private GalleryControlClient client;
        private readonly FlowLayoutPanel ownPanel = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true };

        public GalleryControl()
        {
            Gallery = new GalleryControlGallery();
            Gallery.Changed += (s, e) => Rebuild();
            Controls.Add(ownPanel);
        }

        public GalleryControlGallery Gallery { get; private set; }
        public int DesignGalleryGroupIndex { get; set; }
        public int DesignGalleryItemIndex { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }

        internal void SetClient(GalleryControlClient c)
        {
            client = c;
            ownPanel.Visible = c == null;
            Rebuild();
        }

        /// <summary>
        /// BeginInit does nothing in this stub, so groups and items added while the form is being
        /// built rebuild the tiles on every change. DevExpress controls hold such updates back
        /// until EndInit.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { Rebuild(); }

        /// <summary>Places one tile (image over caption) per visible item.</summary>
        private void Rebuild()
        {
            Control host = client != null ? (Control)client : ownPanel;
            host.SuspendLayout();
            var old = new System.Collections.Generic.List<Control>();
            foreach (Control c in host.Controls) old.Add(c);
            host.Controls.Clear();
            foreach (var c in old) c.Dispose();
            foreach (GalleryItemGroup g in Gallery.Groups)
            {
                if (!g.Visible) continue;
                foreach (GalleryItem item in g.Items)
                {
                    if (!item.Visible) continue;
                    var it = item;
                    var size = Gallery.ItemSize;
                    // Each tile is ItemSize plus a 20-pixel caption strip in a flow panel.
                    // ColumnCount, ImageSize, ItemImageLayout and ItemAutoSizeMode are ignored
                    // here, and group captions are not drawn. The DevExpress gallery arranges and
                    // sizes items by these settings and shows group captions.
                    var tile = new Panel { Size = new Size(size.Width, size.Height + 20), Margin = new Padding(4) };
                    var pic = new PictureBox { Image = item.Image, Dock = DockStyle.Fill, SizeMode = Gallery.FixedImageSize ? PictureBoxSizeMode.CenterImage : PictureBoxSizeMode.Zoom };
                    tile.Controls.Add(pic);
                    tile.Controls.Add(new Label { Text = item.Caption, Dock = DockStyle.Bottom, Height = 20, TextAlign = ContentAlignment.MiddleCenter });
                    // Only a click on the picture raises ItemClick in this stub, not a click on
                    // the caption label. The DevExpress gallery raises it for a click anywhere on
                    // the item.
                    pic.Click += (s, e) => Gallery.RaiseItemClick(it);
                    host.Controls.Add(tile);
                }
            }
            host.ResumeLayout(true);
        }
    }

    /// <summary>The client area of a gallery control, where its items are shown.</summary>
    public partial class GalleryControlClient : FlowLayoutPanel
    {
        private GalleryControl galleryControl;
        public GalleryControlClient() { AutoScroll = true; Dock = DockStyle.Fill; }
        public GalleryControl GalleryControl
        {
            get => galleryControl;
            set { galleryControl = value; value?.SetClient(this); }
        }
    }
}
