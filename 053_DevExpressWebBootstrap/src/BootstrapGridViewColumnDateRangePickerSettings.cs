/*
 * Date-range picker filter settings whose properties object is a BootstrapDateEditProperties
 * created by CreateProperties, with FastNavProperties narrowed to the Bootstrap fast-navigation
 * type.
 */
using System.ComponentModel;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewColumnDateRangePickerSettings : GridViewColumnDateRangePickerSettings {
        public BootstrapGridViewColumnDateRangePickerSettings() { }
        [NotifyParentProperty(true), AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapCalendarFastNavProperties FastNavProperties {
            // The direct cast throws InvalidCastException if the base returns another
            // fast-navigation type.
            get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; }
        }

        protected override DateEditProperties CreateProperties() {
            return new BootstrapDateEditProperties();
        }
    }
}
