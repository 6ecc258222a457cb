/*
 * Hides three inherited client-side event properties from IntelliSense, the property grid and
 * designer serialization: context menu, context menu item click and customization window close-up.
 * Each property still reads and writes the base property unchanged.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewClientSideEvents : GridViewClientSideEvents {
        /// <summary>
        /// Because these use new rather than override, code holding a GridViewClientSideEvents
        /// reference reaches the base members directly.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string ContextMenu {
            get { return base.ContextMenu; }
            set { base.ContextMenu = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string ContextMenuItemClick {
            get { return base.ContextMenuItemClick; }
            set { base.ContextMenuItemClick = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string CustomizationWindowCloseUp {
            get { return base.CustomizationWindowCloseUp; }
            set { base.CustomizationWindowCloseUp = value; }
        }
    }
}
