/*
 * Adapts the core scheduler's header-caption requests to the web control. Each method wraps the
 * incoming header object in a web-specific header that also carries the ASPxScheduler, then asks
 * the supplied IHeaderCaptionService for the text. Both the service and the scheduler are checked
 * with Guard.ArgumentNotNull when the provider is constructed.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler.Services.Internal;
namespace DevExpress.Web.ASPxScheduler.Services.Internal {
	public class HeaderCaptionFormatProvider : HeaderCaptionFormatProviderBase {
		public HeaderCaptionFormatProvider(IHeaderCaptionService service, ASPxScheduler scheduler) {
			Guard.ArgumentNotNull(service, "service");
			Service = service;
			Guard.ArgumentNotNull(scheduler, "scheduler");
			Scheduler = scheduler;
		}
		internal IHeaderCaptionService Service { get; private set; }
		ASPxScheduler Scheduler { get; set; }
		public override string GetDayColumnHeaderCaption(IHeaderCaptionServiceObject header) {
			WebDateHeader item = new WebDateHeader(header.Interval, header.Resource, Scheduler);
			return Service.GetDayColumnHeaderCaption(item);
		}
		public override string GetDayOfWeekHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) {
			WebDayOfWeekHeader item = new WebDayOfWeekHeader(header.DayOfWeek, header.Resource, Scheduler);
			return Service.GetDayOfWeekHeaderCaption(item);
		}
		public override string GetHorizontalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) {
			WebDateCellHeader item = new WebDateCellHeader(header.Interval, header.Resource, false, Scheduler);
			return Service.GetHorizontalWeekCellHeaderCaption(item);
		}
		/// <summary>
		/// Uses the same header type as the horizontal case; only the true flag passed to
		/// WebDateCellHeader marks the vertical week cell.
		/// </summary>
		public override string GetVerticalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) {
			WebDateCellHeader item = new WebDateCellHeader(header.Interval, header.Resource, true, Scheduler);
			return Service.GetVerticalWeekCellHeaderCaption(item);
		}
		public override string GetTimeScaleHeaderCaption(ITimeScaleHeaderCaptionServiceObject header) {
			WebTimeScaleHeader item = new WebTimeScaleHeader(header.Interval, header.Scale, Scheduler);
			return Service.GetTimeScaleHeaderCaption(item);
		}
		/// <summary>
		/// Returns an empty caption without consulting Service.
		/// </summary>
		public override string GetDayOfWeekAbbreviatedHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) {
			return String.Empty;
		}
	}
}
