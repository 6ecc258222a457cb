/*
 * Describes a lookup editor whose settings are stored like List's: each getter reads with
 * TryGetValue<T> and each setter writes through the indexer, under a key equal to its JSON name.
 * The constructor stamps the kind "lookup", and every other setting is left for the caller to
 * assign. DisplayExpression and ValueExpression are separate strings, while DataSource is typed
 * object, so any serializable value can be placed there.
 */
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Security;
using Newtonsoft.Json;
using System;
using System.Linq;
namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public class Lookup : Editor {
        public Lookup() {
            this.Type = "lookup";
        }
        [JsonProperty(PropertyName = "displayExpression")] public string DisplayExpression { get { return TryGetValue<string>("displayExpression"); } set { this["displayExpression"] = value; } }
        [JsonProperty(PropertyName = "valueExpression")] public string ValueExpression { get { return TryGetValue<string>("valueExpression"); } set { this["valueExpression"] = value; } }
        [JsonProperty(PropertyName = "dataSource")] public object DataSource { get { return TryGetValue<object>("dataSource"); } set { this["dataSource"] = value; } }
        [JsonProperty(PropertyName = "fullScreen")] public bool FullScreen { get { return TryGetValue<bool>("fullScreen"); } set { this["fullScreen"] = value; } }
        [JsonProperty(PropertyName = "pullRefreshEnabled")] public bool PullRefreshEnabled { get { return TryGetValue<bool>("pullRefreshEnabled"); } set { this["pullRefreshEnabled"] = value; } }
        [JsonProperty(PropertyName = "closeOnOutsideClick")] public bool CloseOnOutsideClick { get { return TryGetValue<bool>("closeOnOutsideClick"); } set { this["closeOnOutsideClick"] = value; } }
        /// <summary>
        /// SearchEnabled is object while the neighbouring flags are bool, so it can take a
        /// non-boolean value.
        /// </summary>
        [JsonProperty(PropertyName = "searchEnabled")] public object SearchEnabled { get { return TryGetValue<object>("searchEnabled"); } set { this["searchEnabled"] = value; } }
        [JsonProperty(PropertyName = "showClearButton")] public bool ShowClearButton { get { return TryGetValue<bool>("showClearButton"); } set { this["showClearButton"] = value; } }
    }
}
