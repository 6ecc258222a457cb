/*
 * Derives the scheduler tooltip options and re-declares a set of inherited tooltip settings (URLs,
 * corner types, the selection toggle and the appointment mode) as pass-through properties. These
 * are hidden from the property grid and IntelliSense, and left out of designer serialization.
 * Reads and writes still go to the base members unchanged, so code that sets them keeps working;
 * only their design-time exposure differs.
 */
using DevExpress.Internal;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Zip;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerOptionsToolTips : ASPxSchedulerOptionsToolTips {
        /// <summary>
        /// The new modifier hides the base member only for references typed as this class, and code
        /// holding a base-class reference reaches the base property directly; both paths end in the
        /// same storage because the accessors forward.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new string SelectionToolTipUrl { get { return base.SelectionToolTipUrl; } set { base.SelectionToolTipUrl = value; } }

        /// <summary>
        /// Serialization visibility Hidden keeps this URL out of generated markup even when it
        /// holds a non-default value.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new string AppointmentToolTipUrl { get { return base.AppointmentToolTipUrl; } set { base.AppointmentToolTipUrl = value; } }

        /// <summary>
        /// Forwards in both directions, so a value set before the control became a Bootstrap
        /// scheduler is still read back.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new string AppointmentDragToolTipUrl { get { return base.AppointmentDragToolTipUrl; } set { base.AppointmentDragToolTipUrl = value; } }

        /// <summary>
        /// The corner types are hidden in the same way; assignments still change the base setting.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ToolTipCornerType SelectionToolTipCornerType { get { return base.SelectionToolTipCornerType; } set { base.SelectionToolTipCornerType = value; } }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ToolTipCornerType AppointmentToolTipCornerType { get { return base.AppointmentToolTipCornerType; } set { base.AppointmentToolTipCornerType = value; } }

        /// <summary>
        /// Pass-through like the others, so runtime code can still set the drag tooltip's corner
        /// even though designers do not show it.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new ToolTipCornerType AppointmentDragToolTipCornerType { get { return base.AppointmentDragToolTipCornerType; } set { base.AppointmentDragToolTipCornerType = value; } }

        /// <summary>
        /// Setting this still switches the selection tooltip in the base options; only its
        /// design-time presence is removed.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new bool ShowSelectionToolTip { get { return base.ShowSelectionToolTip; } set { base.ShowSelectionToolTip = value; } }

        /// <summary>
        /// The mode is forwarded untouched, so enum values set in code keep the base class's
        /// meaning.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public new AppointmentToolTipMode AppointmentToolTipMode { get { return base.AppointmentToolTipMode; } set { base.AppointmentToolTipMode = value; } }
    }
}
