using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Layout;
using DevExpress.ExpressApp.Mobile.Localization;

namespace DevExpress.ExpressApp.Localization.Mobile.Controllers {
	/// <summary>
	/// Base for view controllers that pass localization requests from a composite view, and from
	/// other view controllers in the same frame, to the frame's LocalizationController. All of this
	/// happens only during client application creation. On frame assignment it caches the
	/// LocalizationController and subscribes to every view controller in the frame that supports
	/// localization customization. On activation it subscribes to the view's layout manager, and on
	/// deactivation it unsubscribes. Subclasses extend the subscribe and unsubscribe pair to add
	/// sources specific to their view type.
	/// </summary>
	public abstract class CompositeViewLocalizationController<T> : ViewController<T> where T : CompositeView {
		private LocalizationController controller;
		protected void ApplyItemLocalization(LocalizeValueEventArgs args) {
			// Requests are silently dropped when the frame holds no LocalizationController.
			if(controller != null)
			controller.ApplyItemLocalization(args);
		}
		protected override void OnFrameAssigned() {
			base.OnFrameAssigned();
			if(((MobileApplication)Application).ClientApplicationCreating) {
				controller = Frame.GetController<LocalizationController>();
				foreach (Controller item in Frame.GetControllers(typeof(ViewController))) {
					if(item is ISupportLocalizationCustomization)
					{
						((ISupportLocalizationCustomization)item).CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(LocalizationControllerBase_CustomizeLocalizedValue);
					}
				}
			}
		}
		private void LocalizationControllerBase_CustomizeLocalizedValue(object sender, LocalizeValueEventArgs e) {
			ApplyItemLocalization(e);
		}
		private void ListViewItemLocalizationController_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
			ApplyItemLocalization(e);
		}
		/// <summary>
		/// Precondition: View.LayoutManager must implement ISupportLocalizationCustomization,
		/// because the direct cast throws InvalidCastException otherwise.
		/// </summary>
		protected virtual void SubscribeLocalizationRequest() {
			((ISupportLocalizationCustomization)View.LayoutManager).CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(ListViewItemLocalizationController_CustomizeLocalization);
		}
		/// <summary>
		/// Overrides must detach from the same sources their Subscribe counterpart attached to, or
		/// handlers stay on those sources after deactivation.
		/// </summary>
		protected virtual void UnsubscribeLocalizationRequest() {
			((ISupportLocalizationCustomization)View.LayoutManager).CustomizeLocalizedValue -= new EventHandler<LocalizeValueEventArgs>(ListViewItemLocalizationController_CustomizeLocalization);		
		}
		protected override void OnActivated() {
			if(((MobileApplication)Application).ClientApplicationCreating) {
				SubscribeLocalizationRequest();
			}
			base.OnActivated();
		}
		protected override void OnDeactivated() {
			if(((MobileApplication)Application).ClientApplicationCreating) {
				UnsubscribeLocalizationRequest();
			}
			base.OnDeactivated();
		}
	}
}
