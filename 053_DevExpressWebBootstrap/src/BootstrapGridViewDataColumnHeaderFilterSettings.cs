/*
 * Header filter settings for Bootstrap data columns. The two factory overrides make the base
 * create Bootstrap date-range calendar and picker settings, and the two re-declared properties
 * cast the base instances back to those types. The casts depend on those factories, so changing
 * one means changing the matching property.
 */
using System.ComponentModel;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewDataColumnHeaderFilterSettings : GridViewDataColumnHeaderFilterSettings {
        /// <summary>
        /// Only this assembly or a subclass can construct it, always for a given column adapter.
        /// </summary>
        protected internal BootstrapGridViewDataColumnHeaderFilterSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { }
        [NotifyParentProperty(true), AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapGridViewColumnDateRangeCalendarSettings DateRangeCalendarSettings {
            // Succeeds only because CreateCalendarSettings below returns this type.
            get { return (BootstrapGridViewColumnDateRangeCalendarSettings)base.DateRangeCalendarSettings; }
        }
        [NotifyParentProperty(true), AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapGridViewColumnDateRangePickerSettings DateRangePickerSettings {
            // Succeeds only because CreateDateRangePickerSettings below returns this type.
            get { return (BootstrapGridViewColumnDateRangePickerSettings)base.DateRangePickerSettings; }
        }

        protected override GridColumnDateRangeCalendarSettings CreateCalendarSettings() {
            return new BootstrapGridViewColumnDateRangeCalendarSettings();
        }
        protected override GridColumnDateRangePickerSettings CreateDateRangePickerSettings() {
            return new BootstrapGridViewColumnDateRangePickerSettings();
        }
    }
}
