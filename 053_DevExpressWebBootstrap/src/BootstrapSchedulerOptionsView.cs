/*
 * Narrows the scheduler view options for Bootstrap: the vertical scroll mode is pinned to Auto and
 * appointment selection appearance becomes effectively read-only, with both hidden from designers.
 */
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerOptionsView : ASPxSchedulerOptionsView {
        public BootstrapSchedulerOptionsView()
            : base() {
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ScrollBarMode VerticalScrollBarMode { get { return ScrollBarMode.Auto; } set { } }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new AppointmentSelectionAppearanceMode AppointmentSelectionAppearanceMode { get { return base.AppointmentSelectionAppearanceMode; } set { } }
    }
}
