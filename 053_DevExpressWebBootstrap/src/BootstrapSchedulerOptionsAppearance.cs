/*
 * Exposes a Bootstrap scheduler's appearance settings as a property bag. The color mode and the
 * resource-schema flag are kept in the base class's named property storage with their defaults.
 * The resource color schemas are not stored here; they are forwarded to the owning scheduler's
 * collection. Assign first runs the base copy and then copies all three settings when the source
 * has the same type.
 */
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerOptionsAppearance : PropertiesBase {
        public BootstrapSchedulerOptionsAppearance(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        /// <summary>
        /// Relies on Owner being the BootstrapScheduler given to the constructor; the cast throws
        /// if it is anything else.
        /// </summary>
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }

        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        AutoFormatEnable,
        XtraSerializableProperty(XtraSerializationVisibility.Collection, true, false, true),
        PersistenceMode(PersistenceMode.InnerProperty),
        NotifyParentProperty(true)
        ]
        public SchedulerColorSchemaCollection ResourceColorSchemas { get { return Scheduler.ResourceColorSchemas; } }

        [
        DefaultValue(BootstrapSchedulerDefaultLabelColorsMode.Bootstrap), 
        AutoFormatEnable,
        NotifyParentProperty(true)
        ]
        public virtual BootstrapSchedulerDefaultLabelColorsMode DefaultAppointmentColorsMode { 
            // The fallback passed to both getter and setter has to match the DefaultValue
            // attribute above; it is what a read returns when nothing was set.
            get { return (BootstrapSchedulerDefaultLabelColorsMode)GetEnumProperty("DefaultAppointmentColorsMode", BootstrapSchedulerDefaultLabelColorsMode.Bootstrap); }
            set { SetEnumProperty("DefaultAppointmentColorsMode", BootstrapSchedulerDefaultLabelColorsMode.Bootstrap, value); }
        }

        [
        DefaultValue(false),
        AutoFormatEnable,
        NotifyParentProperty(true)
        ]
        public virtual bool UseResourceColorSchemas {
            // Reads false until it is set, which matches the declared default, so designers
            // persist it only when it is true.
            get { return GetBoolProperty("UseResourceColorSchemas", false); }
            set { SetBoolProperty("UseResourceColorSchemas", false, value); }
        }

        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            // For a source of any other PropertiesBase type the cast yields null, only the base
            // copy happens, and the Bootstrap-specific values stay as they were.
            BootstrapSchedulerOptionsAppearance src = source as BootstrapSchedulerOptionsAppearance;
            if (src != null) {
                this.DefaultAppointmentColorsMode = src.DefaultAppointmentColorsMode;
                this.UseResourceColorSchemas = src.UseResourceColorSchemas;
                // The property is get-only, so the schemas are copied through the collection's
                // Assign into this scheduler's collection rather than by swapping references.
                this.ResourceColorSchemas.Assign(src.ResourceColorSchemas);
            }
        }
    }
}
