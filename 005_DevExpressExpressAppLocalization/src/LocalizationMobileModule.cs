/*
 * Plugs localization into a mobile application. Setup stores one shared aggregator under a fixed
 * key, then, for a mobile application, wires the path the language takes: a client script puts the
 * chosen language into a request header, and the server-side language handler reads that header
 * back. When the client config is built, the module adds a client-side "localization" module and
 * fills the config with strings that the same aggregator collects from the application model. The
 * declared controllers are also created again for the logon window. Dispose detaches the handlers
 * it added.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Localization.Mobile.Controllers;
using DevExpress.ExpressApp.Localization.Mobile.Helpers;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Persistent.Base;
using DevExpress.Utils;


namespace DevExpress.ExpressApp.Localization.Mobile {	
	[ToolboxTabName("DX.18.1: XAF Modules")]
	[ToolboxBitmap(typeof(LocalizationMobileModule), "Resources.Toolbox_Module_Localization_Mobile.ico")]
	[DXToolboxItem(true)]
	[ToolboxItemFilter("Xaf.Platform.Mobile")]
	[Description("Provides the capability to localize XAF Mobile applications.")]
	public sealed class LocalizationMobileModule : ModuleBase, IMobileResourcesHolder {
		/// <summary>
		/// Key shared by Setup, which stores the aggregator, and the config handler, which reads
		/// it, so Setup must have run before the config is built.
		/// </summary>
		internal const string LocalizationAggregatorKey = "LocalizationAggregatorKey";
		protected override IEnumerable<Type> GetRegularTypes() {
			return null;
		}
		protected override IEnumerable<Type> GetDeclaredExportedTypes() {
			return Type.EmptyTypes;
		}
		protected override IEnumerable<Type> GetDeclaredControllerTypes() {
			return new Type[] { 
				typeof(LocalizationController),
				typeof(ActionLocalizationController),
				typeof(DetailViewItemsLocalizationController),
				typeof(ListViewItemLocalizationController) };
		}
		/// <summary>
		/// Declares the system mobile module as a dependency, so it is always loaded along with
		/// this module.
		/// </summary>
		protected override ModuleTypeList GetRequiredModuleTypesCore() {
			return new ModuleTypeList(typeof(DevExpress.ExpressApp.Mobile.SystemModule.SystemMobileModule));
		}
		public override void Setup(XafApplication application) {
			base.Setup(application);
			// The aggregator is created before any handler that reads it is subscribed.
			CreateLocalizationAggregator();
			application.CreateCustomLogonWindowControllers += Application_CreateCustomLogonWindowControllers;
			MobileApplication mobileApplication = application as MobileApplication;
			if (mobileApplication != null) {
				mobileApplication.InternalCustomizeLanguage += mobileApplication_InternalCustomizeLanguage;
				mobileApplication.ApplicationConfigCustomized += mobileApplication_ApplicationConfigCustomized;
				mobileApplication.CustomizeResourcesHandlerFileDownloaderMappings += MobileApplication_CustomizeResourcesHandlerFileDownloaderMappings;
				// The script is registered to run on the client before each request. It sets the
				// header that the language handler below reads.
				mobileApplication.RegisterClientScriptBeforeSendRequest("SendClientLanguage", GetScriptToSendClientLanguageOnServer());
				LocalizationResourcesPatcher resourcesPatcher = new LocalizationResourcesPatcher(mobileApplication);
				resourcesPatcher.Init();
			}
		}
		private void CreateLocalizationAggregator() {
			IValueManager<LocalizationAggregator> localizationAggregatorVm = ValueManager.GetValueManager<LocalizationAggregator>(LocalizationAggregatorKey);
			localizationAggregatorVm.Value = new LocalizationAggregator();
		}
		void mobileApplication_InternalCustomizeLanguage(object sender, CustomizeLanguageEventArgs e) {
			// Outside a web request, or when the header is missing, the handler leaves the
			// language that was already chosen unchanged.
			if (System.Web.HttpContext.Current != null) {
				string clientLanguage = System.Web.HttpContext.Current.Request.Headers["clientLanguage"];
				if (clientLanguage != null) {
					e.LanguageName = clientLanguage;
				}
			}
		}
		void mobileApplication_ApplicationConfigCustomized(object sender, CustomizeApplicationConfigEventArgs e) {
			// With CreateOnRun set, the client creates the "localization" module when the
			// application starts.
			var localizationModule = new MobileModule {
				Name = "localization",
				CreateOnRun = true,
			};
			e.ApplicationConfig.Modules.Add(localizationModule);
			IValueManager<LocalizationAggregator> localizationAggregatorVm = ValueManager.GetValueManager<LocalizationAggregator>(LocalizationAggregatorKey);
			// The model is cast to its base type because the aggregator collects strings from
			// ModelApplicationBase.
			e.ApplicationConfig.XafLocalization = localizationAggregatorVm.Value.CollectLocalization((ModelApplicationBase)Application.Model);
		}
		void MobileApplication_CustomizeResourcesHandlerFileDownloaderMappings(object sender, ResourcesHandlerFileDownloaderMappingsEventArgs e) {
			// Each entry maps a relative client path under this root to a source for files. The
			// final entry maps the root itself to "LocalSource".
			string relativeFilesRoot = "modules/localization/";
			e.Mappings.Add(relativeFilesRoot + "cldr-dates-full", "https://unpkg.com/cldr-dates-full@31.0.1/main");
			e.Mappings.Add(relativeFilesRoot + "cldr-numbers-full", "https://unpkg.com/cldr-numbers-full@31.0.1/main");
			e.Mappings.Add(relativeFilesRoot + "cldr-core-supplemental", "https://unpkg.com/cldr-core@31.0.1/supplemental");
			e.Mappings.Add(relativeFilesRoot + "cldr-core-base", "https://unpkg.com/cldr-core@31.0.1");
			e.Mappings.Add(relativeFilesRoot + "devextreme", "https://unpkg.com/devextreme@17.1.4/localization/messages");
			e.Mappings.Add(relativeFilesRoot, "LocalSource");
		}
		string GetScriptToSendClientLanguageOnServer() {
			// Language priority on the client: first a language stored by the user, then one
			// stored from the server, then the browser language. For example, with neither key
			// present and a browser set to "de-DE", the header becomes "de-DE".
			return @"
            var language = localStorage.getItem($functions.application.id + '-CurrentLanguage');
            if (language == null) {
                language = localStorage.getItem($functions.application.id + '-CurrentLanguageByServer');
                if (language == null) {
                    language = navigator.language || navigator.browserLanguage;
                }
            }
            request.headers['clientLanguage'] = language;";
		}
		void Application_CreateCustomLogonWindowControllers(object sender, CreateCustomLogonWindowControllersEventArgs e) {
			// The logon window needs its own controllers, so a new instance of each declared
			// controller type is created through reflection on every call.
			foreach (Type controllerType in GetDeclaredControllerTypes()) {
				e.Controllers.Add((Controller)ReflectionHelper.CreateObject(controllerType));
			}
		}
		public string GetMobileResourcesRelativePath() {
			return "MobileResources";
		}
		protected override void Dispose(bool disposing) {
			// The logon handler is detached whenever an application is set, even when disposing is
			// false. The mobile handlers are detached only when disposing is true.
			if (this.Application != null) {
				this.Application.CreateCustomLogonWindowControllers -= Application_CreateCustomLogonWindowControllers;
			}
			if (disposing) {
				var mobileApplication = Application as MobileApplication;
				if (mobileApplication != null) {
					mobileApplication.InternalCustomizeLanguage -= mobileApplication_InternalCustomizeLanguage;
					mobileApplication.ApplicationConfigCustomized -= mobileApplication_ApplicationConfigCustomized;
				}
			}
			base.Dispose(disposing);
		}
	}
}
