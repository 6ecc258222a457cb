// Stand-in additions to the editors' utility and layout types: the members that the grid views' callers use on them.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class ContextItemCollectionOptions
    {
        /// <summary>The cursor shown over an item's context buttons.</summary>
        public Cursor ItemCursor { get; set; }
        public Padding BottomPanelPadding { get; set; }
    }

    public partial class ContextItem
    {
        /// <summary>Raised when the button is clicked on an item (after the owner's own ContextButtonClick).</summary>
        public event ContextItemClickEventHandler Click;
        /// <summary>Raises Click, as the control that shows the button does on a click.</summary>
        public void RaiseClick(ContextItemClickEventArgs e) { Click?.Invoke(this, e); }
    }

    public partial class AppearanceObject
    {
        /// <summary>Fills the bounds with the back colour (a custom-draw handler's background).</summary>
        public void DrawBackground(GraphicsCache cache, Rectangle bounds) { FillRectangle(cache, bounds); }
    }
}

namespace DevExpress.XtraLayout
{
    public partial class LayoutItemImageOptions
    {
        public int ImageToTextDistance { get; set; }
    }
}

namespace DevExpress.Utils.DragDrop
{
    public partial class DragDropBehavior
    {
        private static readonly System.Collections.Generic.List<DragDropBehavior> attached = new System.Collections.Generic.List<DragDropBehavior>();

        protected internal override void Attach(object target)
        {
            base.Attach(target);
            lock (attached) if (!attached.Contains(this)) attached.Add(this);
        }
        protected internal override void Detach()
        {
            lock (attached) attached.Remove(this);
            base.Detach();
        }

        /// <summary>The drag-and-drop behavior a behavior manager attached to the target (e.g. a grid view), or null.</summary>
        public static DragDropBehavior GetAttached(object target)
        {
            lock (attached) return attached.Find(b => b.Target == target);
        }
    }
}
