// Stand-in for the DevExpress tile bar (DevExpress.XtraBars.Navigation.TileBar): a tile control whose items can open a drop-down container.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;

namespace DevExpress.XtraBars.Navigation
{
    public enum TileBarItemSize { Default, Medium, Wide }

    public partial class TileBarDropDownOptions
    {
        public Color BeakColor { get; set; } = Color.Empty;
        public DefaultBoolean AutoHeight { get; set; } = DefaultBoolean.Default;
        public int Height { get; set; }
    }

    /// <summary>The panel a tile bar item shows as its drop-down.</summary>
    public partial class TileBarDropDownContainer : Panel
    {
        public TileBarDropDownContainer() { Size = new Size(400, 120); }
    }

    public partial class TileBarGroup : TileGroup { }

    /// <summary>A tile of a tile bar; ShowDropDown opens its DropDownControl under it.</summary>
    public partial class TileBarItem : TileItem
    {
        private TileBarItemSize itemSize;
        private ToolStripDropDown dropDown;
        private TileBarDropDownContainer dropDownControl;

        public TileBarDropDownOptions DropDownOptions { get; } = new TileBarDropDownOptions();
        public new DefaultBoolean ShowItemShadow { get; set; } = DefaultBoolean.Default;

        public TileBarDropDownContainer DropDownControl
        {
            get => dropDownControl;
            set => dropDownControl = value;
        }

        /// <summary>Medium is one cell, Wide two cells wide (TileBar.WideTileWidth).</summary>
        public new TileBarItemSize ItemSize
        {
            get => itemSize;
            set { itemSize = value; base.ItemSize = value == TileBarItemSize.Wide ? TileItemSize.Wide : value == TileBarItemSize.Medium ? TileItemSize.Medium : TileItemSize.Default; }
        }

        public void ShowDropDown()
        {
            if (dropDownControl == null || Control == null) return;
            HideDropDown();
            var host = new ToolStripControlHost(dropDownControl) { AutoSize = false, Margin = Padding.Empty, Padding = Padding.Empty };
            int width = Math.Max(Control.Width, 200);
            int height = DropDownOptions.Height > 0 ? DropDownOptions.Height : dropDownControl.Height;
            host.Size = new Size(width, height);
            dropDown = new ToolStripDropDown { Padding = Padding.Empty, AutoClose = true };
            dropDown.Items.Add(host);
            var info = Control.ViewInfo.FindItem(this);
            var at = info != null ? new Point(0, info.Bounds.Bottom) : new Point(0, Control.Height);
            dropDown.Closed += (s, e) => { ((ToolStripDropDown)s).Items.Clear(); };
            dropDown.Show(Control, at);
        }

        internal void HideDropDown()
        {
            if (dropDown == null) return;
            var d = dropDown;
            dropDown = null;
            d.Close();
            d.Dispose();
        }
    }

    /// <summary>A tile control laid out as a bar of tiles, 60 pixels high unless the form sets ItemSize.</summary>
    public partial class TileBar : TileControl
    {
        public TileBar() { Height = 110; ItemSize = 60; }

        protected override TileControlViewInfo CreateViewInfo() { return new TileBarViewInfo(this); }

        public TileBarDropDownOptions DropDownOptions { get; } = new TileBarDropDownOptions();
        public bool AllowGlyphSkinning { get; set; }
        public bool AllowSelectedItemBorder { get; set; } = true;
        public bool AutoSelectFocusedItem { get; set; }
        public TileItemBorderVisibility ItemBorderVisibility { get; set; }
        public int SelectionBorderWidth { get; set; }
        public Color SelectionColor { get; set; } = Color.Empty;
        public bool ShowItemShadow { get; set; }
        public int WideTileWidth { get; set; } = 180;
    }

    /// <summary>The placed tiles of a tile bar.</summary>
    public partial class TileBarViewInfo : TileControlViewInfo
    {
        public TileBarViewInfo(TileBar owner) : base(owner) { }
    }

    /// <summary>A row of a tile bar's drop-down; the form that declares one fills none.</summary>
    public partial class TileBarRow { }
}
