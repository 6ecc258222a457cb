/*
 * Central dispatcher that turns localization requests into placeholder keys recorded in a shared
 * LocalizationAggregator; it acts only while the mobile application is creating its client
 * application. Other controllers forward LocalizeValueEventArgs to ApplyItemLocalization. That
 * method first raises CustomApplyLocalization, then, if the args are still unhandled, hands them
 * to the aggregator according to their concrete type, and finally raises LocalizationApplied. On
 * frame assignment it also subscribes to window controllers in the frame that support localization
 * customization. RegisterCustomLocalizedValueDelegate lets callers supply values that are computed
 * when the tables are collected.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Localization;
using DevExpress.ExpressApp.Localization.Mobile.Helpers;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeWrappers;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.Updating;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Utils.Reflection;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Localization.Mobile.Controllers {
	public class LocalizationController : WindowController {
		/// <summary>
		/// Raised before default processing; a handler that sets Handled keeps the aggregator from
		/// touching the args.
		/// </summary>
		public event EventHandler<LocalizeValueEventArgs> CustomApplyLocalization;
		/// <summary>
		/// Raised after processing whether or not the args were handled, so handlers can read or
		/// adjust the resulting LocalizedValue.
		/// </summary>
		public event EventHandler<LocalizeValueEventArgs> LocalizationApplied;
		public void ApplyItemLocalization(LocalizeValueEventArgs args) {
			if(((MobileApplication)Application).ClientApplicationCreating) {
				OnCustomApplyLocalization(args);
				if(!args.Handled) {
					// The aggregator is fetched under the same fixed key as in
					// RegisterCustomLocalizedValueDelegate, so both reach one shared instance;
					// Value is used without a null check, so an aggregator must already be stored
					// there.
					IValueManager<LocalizationAggregator> localizationAggregator = ValueManager.GetValueManager<LocalizationAggregator>("LocalizationAggregatorKey");
					// Args matching none of the four types keep Handled false and LocalizedValue
					// unchanged.
					if(args is LocalizeEnumValueEventArgs) {
						localizationAggregator.Value.ProcessEnumLocalization((LocalizeEnumValueEventArgs)args);
						args.Handled = true;
					}
					else if(args is LocalizeActionPropertyEventArgs) {
						localizationAggregator.Value.ProcessActionLocalization((LocalizeActionPropertyEventArgs)args);
						args.Handled = true;
					}
					else if(args is LocalizeModelValueEventArgs) {
						localizationAggregator.Value.ProcessModelValueLocalization((LocalizeModelValueEventArgs)args);
						args.Handled = true;
					} 
					else if(args is LocalizeModelValueByPathEventArgs) {
						localizationAggregator.Value.ProcessModelValueLocalization((LocalizeModelValueByPathEventArgs)args);
						args.Handled = true;		
					}
				}
				OnLocalizationApplied(args);
			}
		}
		public void RegisterCustomLocalizedValueDelegate(string targetKey, Func<string> customDelegate) {
			if(((MobileApplication)Application).ClientApplicationCreating) {
				IValueManager<LocalizationAggregator> localizationAggregator = ValueManager.GetValueManager<LocalizationAggregator>("LocalizationAggregatorKey");
				// A null delegate removes any registration for targetKey; outside client creation
				// the call is ignored.
				localizationAggregator.Value.RegisterCustomLocalizedValueDelegate(targetKey, customDelegate);
			}
		}
		protected virtual void OnCustomApplyLocalization(LocalizeValueEventArgs args) {
			if(CustomApplyLocalization != null) {
				CustomApplyLocalization(this, args);
			}
		}
		protected virtual void OnLocalizationApplied(LocalizeValueEventArgs args) {
			if(LocalizationApplied != null) {
				LocalizationApplied(this, args);
			}
		}
		protected override void OnFrameAssigned() {
			base.OnFrameAssigned();
			if(((MobileApplication)Application).ClientApplicationCreating) {
				foreach (Controller item in Frame.GetControllers(typeof(WindowController))) {
					if(item is ISupportLocalizationCustomization ) {
						((ISupportLocalizationCustomization)item).CustomizeLocalizedValue += new EventHandler<LocalizeValueEventArgs>(LocalizationControllerBase_CustomizeLocalizedValue);
					}
				}
			}
		}
		private void LocalizationControllerBase_CustomizeLocalizedValue(object sender, LocalizeValueEventArgs e) {
			ApplyItemLocalization(e);
		}
	}
}
