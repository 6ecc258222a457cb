/*
 * Extends the mobile client's localization module manifest so that it lists per-language resource
 * files for every model aspect. Init subscribes to ModifyMobileResource. When a resource whose
 * name contains "localization/module.json" passes through, its JSON is read into a ModuleConfig,
 * six file names per language are appended, and the result is written back as the content. The
 * first manifest handled in the process also makes the reader read each of those files; a static
 * flag then suppresses reader setup and reading for later requests and instances.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using DevExpress.ExpressApp.Localization.Mobile.Helpers;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.ResourcesHttpHandler;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Localization.Mobile.Helpers {
	class LocalizationResourcesPatcher {
		MobileApplication mobileApplication;
		FileDownloaderResourcesReader reader = new FileDownloaderResourcesReader();
		public LocalizationResourcesPatcher(MobileApplication mobileApplication) {
			this.mobileApplication = mobileApplication;
			// The flag is static, so only patchers created before the first manifest is patched
			// set up the reader.
			if(!localizationResourcesLoaded)
				reader.Setup(mobileApplication); 
		}
		public virtual void Init() {
			mobileApplication.ModifyMobileResource += new EventHandler<ModifyMobileResourceEventArgs>(MobileApplication_ModifyMobileResource);
		}
		private void MobileApplication_ModifyMobileResource(object sender, ModifyMobileResourceEventArgs e) {
			byte[] content = null;
			if(e.Name.Contains(@"localization/module.json")) {
				JsonSerializationHelper serializer = new JsonSerializationHelper();
				ModuleConfig moduleConfig = serializer.DeserializeByteArray<ModuleConfig>(e.Contents);
				foreach (string aspect in GetRequiredAspects((ModelApplicationBase)((XafApplication)mobileApplication).Model)) {
					// The "" aspect is mapped to "en" for file names; aspect "de-AT" gives, for
					// example, "devextreme_de-AT.json" and "de-AT.json".
					string lang = aspect == "" ? "en" : aspect;
					string[] resources = new string[] {
						"cldr-dates-full_" + lang + "_ca-gregorian.json",
						"cldr-dates-full_" + lang + "_timeZoneNames.json",
						"cldr-numbers-full_" + lang + "_numbers.json",
						"cldr-numbers-full_" + lang + "_currencies.json",
						"devextreme_" + lang + ".json",
						lang + ".json"
					};
					foreach (string resource in resources) {
						moduleConfig.Files.Add(resource);
						if(!localizationResourcesLoaded)
							reader.TryReadResource(@"modules/localization/" + resource, ref content);
					}
				}
				// Set after every aspect is processed, so the whole first manifest's files are
				// read before reading stops.
				localizationResourcesLoaded = true;
				e.Contents = serializer.SerializeToByteArray(moduleConfig);
			}
		}

		/// <summary>
		/// Adds the neutral language of each region-specific aspect once: ["", "de-AT", "fr"]
		/// becomes ["", "de-AT", "fr", "de"].
		/// </summary>
		internal List<string> GetRequiredAspects(ModelApplicationBase modelApplicationBase) {
			List<string> aspects = new LocalizationAggregator().GetAspects(modelApplicationBase);
			List<string> result = new List<string>(aspects);
			foreach (var item in aspects) {
				string[] items = item.Split('-');
				if(items.Length > 1 && !result.Contains(items[0]))
					result.Add(items[0]);
			}
			return result;
		}

		static bool localizationResourcesLoaded;
	}
}
