/*
 * For detail views, this adds each view item that supports localization customization as a request
 * source, on top of the layout manager the base class subscribes. Requests from the items go
 * through ApplyItemLocalization to the LocalizationController. Subscription and unsubscription
 * walk View.Items the same way, so both need to see the same items for every handler to be
 * removed.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Localization;

namespace DevExpress.ExpressApp.Localization.Mobile.Controllers {
	public class DetailViewItemsLocalizationController : CompositeViewLocalizationController<DetailView> {
		private void DetailViewItemLocalizationController_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
			ApplyItemLocalization(e);
		}
		protected override void SubscribeLocalizationRequest() {
			base.SubscribeLocalizationRequest();
			foreach (ViewItem viewItem in View.Items) {
				// Items that do not implement the interface are skipped and never raise requests
				// here.
				if(viewItem is ISupportLocalizationCustomization) {
					((ISupportLocalizationCustomization)viewItem).CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(DetailViewItemLocalizationController_CustomizeLocalization);
				}
			}
		}
		protected override void UnsubscribeLocalizationRequest() {
			base.UnsubscribeLocalizationRequest();
			foreach (ViewItem viewItem in View.Items) {
				if(viewItem is ISupportLocalizationCustomization) {
					((ISupportLocalizationCustomization)viewItem).CustomizeLocalizedValue -= new EventHandler<LocalizeValueEventArgs>(DetailViewItemLocalizationController_CustomizeLocalization);
				}
			}	
		}
	}
}
