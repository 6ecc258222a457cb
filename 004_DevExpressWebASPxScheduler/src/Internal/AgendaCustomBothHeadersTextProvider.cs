/*
 * Merges the header texts of two per-orientation providers into one keyed result for a time
 * interval. The constructor calls two abstract factory methods to build a vertical and a
 * horizontal provider. GetTexts queries both and stores each non-empty list in a Hashtable under
 * that provider's orientation key. The two concrete subclasses differ only in the pair they build:
 * caption providers or tooltip providers.
 */
using System.Collections.Generic;
using DevExpress.Services.Internal;
using DevExpress.XtraScheduler;
using System.Collections;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public abstract class AgendaCustomBothHeadersTextProvider : IAgendaCustomHeaderTextProvider {
		protected abstract IAgendaCustomSpecificHeaderTextProvider CreateVerticalHeaderTextProvider(ServiceManager serviceManager);
		protected abstract IAgendaCustomSpecificHeaderTextProvider CreateHorizontalHeaderTextProvider(ServiceManager serviceManager);
		IAgendaCustomSpecificHeaderTextProvider VerticalHeaderTextProvider { get; set; }
		IAgendaCustomSpecificHeaderTextProvider HorizontalHeaderTextProvider { get; set; }
		/// <summary>
		/// Runs the abstract factories from the base constructor, before any derived constructor
		/// body runs, so overrides may rely only on the ServiceManager argument.
		/// </summary>
		protected AgendaCustomBothHeadersTextProvider(ServiceManager serviceManager) {
			this.CreateTextProviders(serviceManager);
		}
		protected void CreateTextProviders(ServiceManager serviceManager) {
			this.VerticalHeaderTextProvider = CreateVerticalHeaderTextProvider(serviceManager);
			this.HorizontalHeaderTextProvider = CreateHorizontalHeaderTextProvider(serviceManager);
		}
		/// <summary>
		/// A provider whose list is empty gets no key at all; with the shown subclasses, if only
		/// the vertical side returns texts, the table holds just the "v" entry.
		/// </summary>
		public List<object> GetTexts(TimeInterval interval) {
			List<object> verticalTexts = this.VerticalHeaderTextProvider.GetTextsCore(interval);
			List<object> horizontalTexts = this.HorizontalHeaderTextProvider.GetTextsCore(interval);
			Hashtable dic = new Hashtable();
			if (verticalTexts.Count > 0) 
				dic[this.VerticalHeaderTextProvider.HeaderOrientationKey] = verticalTexts;
			if (horizontalTexts.Count > 0) 
				dic[this.HorizontalHeaderTextProvider.HeaderOrientationKey] = horizontalTexts;
			// The result always has exactly one element, the table, even when both lists were
			// empty and the table has no keys.
			return new List<object>() { dic };
		}
	}

	public class AgendaCustomBothHeadersCaptionProvider : AgendaCustomBothHeadersTextProvider {
		public AgendaCustomBothHeadersCaptionProvider(ServiceManager serviceManager)
			: base(serviceManager) { }
		protected override IAgendaCustomSpecificHeaderTextProvider CreateHorizontalHeaderTextProvider(ServiceManager serviceManager) {
			return new AgendaCustomHorizontalHeaderCaptionProvider(serviceManager);
		}
		protected override IAgendaCustomSpecificHeaderTextProvider CreateVerticalHeaderTextProvider(ServiceManager serviceManager) {
			return new AgendaCustomVerticalHeaderCaptionProvider(serviceManager);
		}
	}

	public class AgendaCustomBothHeadersTooltipProvider : AgendaCustomBothHeadersTextProvider {
		public AgendaCustomBothHeadersTooltipProvider(ServiceManager serviceManager)
			: base(serviceManager) { }
		protected override IAgendaCustomSpecificHeaderTextProvider CreateHorizontalHeaderTextProvider(ServiceManager serviceManager) {
			return new AgendaCustomHorizontalHeaderToolTipProvider(serviceManager);
		}
		protected override IAgendaCustomSpecificHeaderTextProvider CreateVerticalHeaderTextProvider(ServiceManager serviceManager) {
			return new AgendaCustomVerticalHeaderToolTipProvider(serviceManager);
		}
	}
}
