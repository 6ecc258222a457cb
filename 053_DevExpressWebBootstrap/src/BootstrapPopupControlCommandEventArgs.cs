/*
 * Command event data for the popup control, adding a settable Window. The constructor never sets
 * Window, so it stays null until a caller assigns it. Its attributes hide it from the designer,
 * from code completion and from designer serialization.
 */
using DevExpress.Data;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapPopupControlCommandEventArgs : PopupControlCommandEventArgs {       
        public BootstrapPopupControlCommandEventArgs(object commandSource, CommandEventArgs originalArgs)
            : base(commandSource, originalArgs) {
        }        
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public PopupWindow Window { get; set; }
    }
}
