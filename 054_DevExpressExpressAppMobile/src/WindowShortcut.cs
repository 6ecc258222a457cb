/*
 * Identifies a window by view id plus edit mode, storing the mode as text under the "ViewEditMode"
 * key of the underlying view shortcut. ToString gives "ViewId$Mode", for example
 * "Contact_ListView$Edit", and FromString reverses it, defaulting to View when no '$' part is
 * present; an unknown mode name makes Enum.Parse throw.
 */
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp.Mobile
{
    public class WindowShortcut : ViewShortcut {
        public const char WindowIdDelimiter = '$';

        public WindowShortcut(string viewId, ViewEditMode viewEditMode)
            : base(viewId, null) {
            ViewEditMode = viewEditMode;
        }
        public static WindowShortcut FromString(string windowId) {
            var parts = windowId.Split(WindowIdDelimiter);
            string viewId = parts[0];
            ViewEditMode viewEditMode = parts.Length>1?(ViewEditMode)System.Enum.Parse(typeof(ViewEditMode), parts[1]):ViewEditMode.View;
            return new WindowShortcut(viewId, viewEditMode);
        }
        public override string ToString() {
            return string.Concat(ViewId, WindowIdDelimiter, ViewEditMode);
        }
        public ViewEditMode ViewEditMode {
            get { return (ViewEditMode)System.Enum.Parse(typeof(ViewEditMode), this["ViewEditMode"]); }
            set { this["ViewEditMode"] = value.ToString(); }
        }
    }
}
