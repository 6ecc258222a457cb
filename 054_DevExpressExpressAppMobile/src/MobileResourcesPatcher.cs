/*
 * Rewrites the client module manifest as it is served. Init builds a map from DevExtreme modules
 * to script file names and subscribes to the application's resource-modification event. The
 * handler deserializes the resource whose name contains xafmobile/module.json into ModuleConfig,
 * appends file names from the map to its files list, and writes the bytes back. Init must run
 * before resources are requested, or the handler is never attached.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using DevExpress.ExpressApp.Mobile.Services;
namespace DevExpress.ExpressApp.Mobile {
    public class MobileResourcesPatcher {
        MobileApplication mobileApplication;
        /// <summary>
        /// Filled by Init; its single Viz entry maps to dx.viz.js.
        /// </summary>
        Dictionary<DevExtremeModule, string> devExtremeModules;
        public MobileResourcesPatcher(MobileApplication mobileApplication) {
            this.mobileApplication = mobileApplication;
        }
        public virtual void Init() {
            devExtremeModules = new Dictionary<DevExtremeModule, String>();
            devExtremeModules.Add(DevExtremeModule.Viz, "dx.viz.js");
            mobileApplication.ModifyMobileResource += MobileApplication_ModifyMobileResource;
        }
        void MobileApplication_ModifyMobileResource(object sender, ModifyMobileResourceEventArgs e) {
            // Only acts when at least one additional module is requested; other resources, and
            // requests with no additional modules, pass through unchanged.
            if(e.Name.Contains("xafmobile/module.json") && mobileApplication.AdditionalDevExtremeModules.Count > 0) {
                JsonSerializationHelper jsonSerializationHelper = new JsonSerializationHelper();
                ModuleConfig moduleConfig = jsonSerializationHelper.DeserializeByteArray<ModuleConfig>(e.Contents);
                // Every entry in the map has its file appended, so with the single Viz entry the
                // files list gains dx.viz.js.
                foreach(DevExtremeModule devExtremeModule in devExtremeModules.Keys) {
                    moduleConfig.Files.Add(devExtremeModules[devExtremeModule]);
                }
                // The contents are replaced by the reserialized config, so key order and
                // formatting follow the serializer rather than the original bytes.
                e.Contents = jsonSerializationHelper.SerializeToByteArray(moduleConfig);
            }
        }

    }
    /// <summary>
    /// Shape of module.json. The handler expects a files array; if it is absent, Files stays null.
    /// Namespace is left out on write when it is null.
    /// </summary>
    public class ModuleConfig {
        [JsonProperty("namespace", DefaultValueHandling = DefaultValueHandling.Ignore)]
        public String Namespace { get; set; }
        [JsonProperty("main")]
        public String Main { get; set; }
        [JsonProperty("files")]
        public List<String> Files { get; set; }
    }
}
