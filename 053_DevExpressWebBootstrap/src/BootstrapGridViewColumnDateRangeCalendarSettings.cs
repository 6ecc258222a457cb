/*
 * Calendar filter settings whose properties object is a BootstrapCalendarProperties created by
 * CreateProperties, with FastNavProperties narrowed to the Bootstrap fast-navigation type.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewColumnDateRangeCalendarSettings : GridViewColumnDateRangeCalendarSettings {
        public BootstrapGridViewColumnDateRangeCalendarSettings() { }
        [NotifyParentProperty(true), AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapCalendarFastNavProperties FastNavProperties {
            // The direct cast throws InvalidCastException if the base returns another
            // fast-navigation type.
            get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; }
        }

        protected override CalendarProperties CreateProperties() {
            return new BootstrapCalendarProperties();
        }
    }
}
