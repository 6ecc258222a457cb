/*
 * Exposes four TimeRuler dependency properties as typed CLR properties for scheduler triggers.
 * Each getter passes the key and typeof(TimeRuler) to the inherited GetValue<T>, and each setter
 * passes the key and value to SetValue. There is no target-type override and no _Source twin.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
	#region TimeRulerTriggerExtension
	public class TimeRulerTriggerExtension : SchedulerFrameworkComponentTriggerExtension {
		[
		DXTypedStyleDescription(typeof(TimeRuler), "AlwaysShowTimeDesignator")
		]
		public bool AlwaysShowTimeDesignator {
			get { return GetValue<bool>(TimeRuler.AlwaysShowTimeDesignatorProperty, typeof(TimeRuler)); }
			set { SetValue(TimeRuler.AlwaysShowTimeDesignatorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(TimeRuler), "Caption")
		]
		public string Caption {
			get { return GetValue<string>(TimeRuler.CaptionProperty, typeof(TimeRuler)); }
			set { SetValue(TimeRuler.CaptionProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(TimeRuler), "ShowMinutes")
		]
		public bool ShowMinutes {
			get { return GetValue<bool>(TimeRuler.ShowMinutesProperty, typeof(TimeRuler)); }
			set { SetValue(TimeRuler.ShowMinutesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(TimeRuler), "TimeZone")
		]
		public System.TimeZoneInfo TimeZone {
			// TimeZoneInfo is a reference type, so null passes through unchanged.
			get { return GetValue<System.TimeZoneInfo>(TimeRuler.TimeZoneProperty, typeof(TimeRuler)); }
			set { SetValue(TimeRuler.TimeZoneProperty, value); }
		}
	}
	#endregion
}
