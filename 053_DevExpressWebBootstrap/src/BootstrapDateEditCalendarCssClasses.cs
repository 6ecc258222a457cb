/*
 * CSS class settings for the date editor's drop-down calendar, built on the Bootstrap calendar
 * classes, that hide the Control and Caption entries from designers while still storing their
 * values in the base.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDateEditCalendarCssClasses : BootstrapCalendarCssClasses {
        public BootstrapDateEditCalendarCssClasses() : base(null) { }

        /// <summary>
        /// Hidden from the property grid, IntelliSense and designer serialization only; reads and
        /// writes still go straight to the base.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public override string Control {
            get { return base.Control; }
            set { base.Control = value; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public string Caption {
            get { return base.Caption; }
            set { base.Caption = value; }
        }
    }
}
