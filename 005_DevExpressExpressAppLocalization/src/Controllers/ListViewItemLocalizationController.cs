/*
 * For list views, this adds the view's list editor as a request source, on top of the layout
 * manager the base class subscribes. The editor's requests go through ApplyItemLocalization to the
 * LocalizationController.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.Model;
using DevExpress.ExpressApp.Templates;

namespace DevExpress.ExpressApp.Localization.Mobile.Controllers {
	public class ListViewItemLocalizationController : CompositeViewLocalizationController<ListView> {
		private void ListViewItemLocalizationController_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
			ApplyItemLocalization(e);
		}
		protected override void SubscribeLocalizationRequest() {
			base.SubscribeLocalizationRequest();
			// Nothing is added when the editor is null or lacks the interface, because the type
			// test fails for both.
			if(View.Editor is ISupportLocalizationCustomization)
				((ISupportLocalizationCustomization)View.Editor).CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(ListViewItemLocalizationController_CustomizeLocalization);
		}
		protected override void UnsubscribeLocalizationRequest() {
			base.UnsubscribeLocalizationRequest();
			// View.Editor is read again here, so the handler is removed from whichever editor is
			// current at deactivation.
			if(View.Editor is ISupportLocalizationCustomization)
				((ISupportLocalizationCustomization)View.Editor).CustomizeLocalizedValue -= new EventHandler<LocalizeValueEventArgs>(ListViewItemLocalizationController_CustomizeLocalization);		
		}
	}
}
