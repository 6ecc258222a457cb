/*
 * Supplies per-date header strings for the agenda view from four scheduler services, one class for
 * each pairing of vertical or horizontal header with captions or tooltips. Each class reads one
 * date's strings, through GetTextsFromService, from the service type given as its base's type
 * argument. It names its orientation through HeaderOrientationKey, which the combining providers
 * use as the Hashtable key: "v" for vertical and "h" for horizontal.
 */
using System;
using System.Collections.Generic;
using DevExpress.Services.Internal;
using DevExpress.Web.ASPxScheduler.Services;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class AgendaCustomVerticalHeaderCaptionProvider : AgendaCustomSpecificHeaderTextProviderBase<IAgendaVerticalDateHeaderCaptionService> {
		public AgendaCustomVerticalHeaderCaptionProvider(ServiceManager serviceManager)
			: base(serviceManager) {
		}
		/// <summary>
		/// Vertical headers yield three strings per date, in the fixed order date, day of week,
		/// month of year; the tooltip variant keeps the same order.
		/// </summary>
		protected override List<string> GetTextsFromService(IAgendaVerticalDateHeaderCaptionService service, DateTime date) {
			return new List<string>() { service.GetDateCaption(date), service.GetDayOfWeekCaption(date), service.GetMonthOfYearCaption(date) };
		}
		public override string HeaderOrientationKey {
			get { return "v"; }
		}
	}
	public class AgendaCustomVerticalHeaderToolTipProvider : AgendaCustomSpecificHeaderTextProviderBase<IAgendaVerticalDateHeaderToolTipService> {
		public AgendaCustomVerticalHeaderToolTipProvider(ServiceManager serviceManager)
			: base(serviceManager) {
		}
		protected override List<string> GetTextsFromService(IAgendaVerticalDateHeaderToolTipService service, DateTime date) {
			return new List<string>() { service.GetDateToolTip(date), service.GetDayOfWeekToolTip(date), service.GetMonthOfYearToolTip(date) };
		}
		/// <summary>
		/// Shares the key "v" with the caption provider, so vertical captions and vertical tooltips
		/// land under the same key in their separate tables.
		/// </summary>
		public override string HeaderOrientationKey {
			get { return "v"; }
		}
	}

	public class AgendaCustomHorizontalHeaderCaptionProvider : AgendaCustomSpecificHeaderTextProviderBase<IAgendaHorizontalDateHeaderCaptionService> {
		public AgendaCustomHorizontalHeaderCaptionProvider(ServiceManager serviceManager)
			: base(serviceManager) {
		}
		/// <summary>
		/// Horizontal headers yield two strings per date, day then year, both here and in the
		/// tooltip variant.
		/// </summary>
		protected override List<string> GetTextsFromService(IAgendaHorizontalDateHeaderCaptionService service, DateTime date) {
			return new List<string>() { service.GetDayCaption(date), service.GetYearCaption(date) };
		}
		public override string HeaderOrientationKey {
			get { return "h"; }
		}
	}

	public class AgendaCustomHorizontalHeaderToolTipProvider : AgendaCustomSpecificHeaderTextProviderBase<IAgendaHorizontalDateHeaderToolTipService> {
		public AgendaCustomHorizontalHeaderToolTipProvider(ServiceManager serviceManager)
			: base(serviceManager) {
		}
		protected override List<string> GetTextsFromService(IAgendaHorizontalDateHeaderToolTipService service, DateTime date) {
			return new List<string>() { service.GetDayToolTip(date), service.GetYearToolTip(date) };
		}
		public override string HeaderOrientationKey {
			get { return "h"; }
		}
	}


}
