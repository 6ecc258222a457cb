// Stand-in addition for 019's sale screens: a layout control and a tile control take a transparent colour, as the designer sets it, and show their parent through it.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        /// <summary>A colour with transparency paints the parent's background through the control.</summary>
        public override Color BackColor
        {
            get => base.BackColor;
            set { if (!value.IsEmpty && value.A < 255) SetStyle(ControlStyles.SupportsTransparentBackColor, true); base.BackColor = value; }
        }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class TileControl
    {
        /// <summary>A colour with transparency paints the parent's background through the control.</summary>
        public override Color BackColor
        {
            get => base.BackColor;
            set { if (!value.IsEmpty && value.A < 255) SetStyle(ControlStyles.SupportsTransparentBackColor, true); base.BackColor = value; }
        }
    }
}
