/*
 * Forwards localization requests raised by the action containers of a window's template to the
 * window's LocalizationController, but only while the mobile application is creating its client
 * application. When the frame is assigned, it caches the LocalizationController and listens for
 * template changes. Each new template's containers that support localization customization then
 * get their request event wired to the forwarding handler. Dispose removes the template-change
 * subscription.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Templates;

namespace DevExpress.ExpressApp.Localization.Mobile.Controllers {
	public class ActionLocalizationController : WindowController {
		private LocalizationController rootLocalizationController;
		private void Frame_TemplateChanged(object sender, EventArgs e) {
			if(Frame.Template != null) {
				foreach (IActionContainer container in Frame.Template.GetContainers()) {
					if(container is ISupportLocalizationCustomization) {
						((ISupportLocalizationCustomization)container).CustomizeLocalizedValue +=
							new EventHandler<LocalizeValueEventArgs>(ActionLocalizationController_CustomizeLocalization);
					}
				}
			}
		}
		private void ActionLocalizationController_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
			// If the frame had no LocalizationController, requests are dropped and keep their
			// original values.
			if(rootLocalizationController != null)
			 rootLocalizationController.ApplyItemLocalization(e);	
		}
		protected override void OnFrameAssigned() {
			base.OnFrameAssigned();
			if(((MobileApplication)Application).ClientApplicationCreating) {
				// Removing the handler before adding it keeps a single subscription when the frame
				// is assigned more than once.
				Frame.TemplateChanged -= new EventHandler(Frame_TemplateChanged);
				Frame.TemplateChanged += new EventHandler(Frame_TemplateChanged);
				rootLocalizationController = Frame.GetController<LocalizationController>();
			}
		}
		protected override void Dispose(bool disposing) {
			try {
				if(Frame != null) {
					Frame.TemplateChanged -= new EventHandler(Frame_TemplateChanged);
				}
			}
			finally {
				base.Dispose(disposing);
			}
		}
	}
}
