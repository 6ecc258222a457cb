/*
 * Supplies Bootstrap-specific header filter settings for card view columns, together with the date
 * range picker and calendar settings nested inside them. Each class overrides a base factory
 * method so the inherited code builds Bootstrap editor or settings objects. Each then re-exposes
 * those objects through a new property that downcasts the base value to the Bootstrap type. These
 * downcasts hold only while the base creates the values through the factories overridden here.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewDataColumnHeaderFilterSettings : CardViewDataColumnHeaderFilterSettings{
		/// <summary>
		/// Created by BootstrapCardViewColumn.CreateSettingsHeaderFilter with that column's
		/// adapter.
		/// </summary>
		protected internal BootstrapCardViewDataColumnHeaderFilterSettings(GridDataColumnAdapter columnAdapter)
			: base(columnAdapter) {
		}
		[DescriptionAttribute(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable(), 
			NotifyParentProperty(true), 
			PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapCardViewColumnDateRangeCalendarSettings DateRangeCalendarSettings {
			// The cast holds because CreateCalendarSettings below returns this type.
			get { return (BootstrapCardViewColumnDateRangeCalendarSettings)base.DateRangeCalendarSettings; }
		}
		[DescriptionAttribute(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable(),
			NotifyParentProperty(true),
			PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapCardViewColumnDateRangePickerSettings DateRangePickerSettings {
			// The cast holds because CreateDateRangePickerSettings below returns this type.
			get { return (BootstrapCardViewColumnDateRangePickerSettings)base.DateRangePickerSettings; }
		}
		protected override GridColumnDateRangeCalendarSettings CreateCalendarSettings() {
			// Called by the base to build the object that DateRangeCalendarSettings later casts
			// back.
			return new BootstrapCardViewColumnDateRangeCalendarSettings();
		}
		protected override GridColumnDateRangePickerSettings CreateDateRangePickerSettings() {
			return new BootstrapCardViewColumnDateRangePickerSettings();
		}
	}
	public class BootstrapCardViewColumnDateRangePickerSettings : CardViewColumnDateRangePickerSettings{
		public BootstrapCardViewColumnDateRangePickerSettings() {
		}
		[DescriptionAttribute(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable(),
			NotifyParentProperty(true),
			PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapCalendarFastNavProperties FastNavProperties { get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; } }
		protected override DateEditProperties CreateProperties() {
			// Gives the date range picker Bootstrap date edit properties as its editor settings.
			return new BootstrapDateEditProperties();
		}
	}
	public class BootstrapCardViewColumnDateRangeCalendarSettings : CardViewColumnDateRangeCalendarSettings{
		public BootstrapCardViewColumnDateRangeCalendarSettings() {
		}
		[DescriptionAttribute(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable(),
			NotifyParentProperty(true),
			PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapCalendarFastNavProperties FastNavProperties { get { return (BootstrapCalendarFastNavProperties)base.FastNavProperties; } }
		protected override CalendarProperties CreateProperties() {
			// Gives the date range calendar Bootstrap calendar properties as its editor settings.
			return new BootstrapCalendarProperties();
		}
	}
}
