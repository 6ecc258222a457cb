// Stand-in addition for 019's delivery screens: a transparent form colour, as the designer sets through Appearance, leaves the form's own colour.
using System.Drawing;

namespace DevExpress.XtraEditors
{
    public partial class XtraForm
    {
        /// <summary>A form cannot paint through to what lies behind it: a colour with transparency is not taken (Empty still resets).</summary>
        public override Color BackColor
        {
            get => base.BackColor;
            set { if (!value.IsEmpty && value.A < 255) return; base.BackColor = value; }
        }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public partial class CheckedListBoxItemCollection
    {
        /// <summary>Adds a made item (the value overloads build one and hand it here; with only Add(object) they called themselves).</summary>
        public new int Add(CheckedListBoxItem item) { return base.Add(item); }
    }
}
