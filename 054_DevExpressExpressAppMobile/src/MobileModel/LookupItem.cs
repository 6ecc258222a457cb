/*
 * Holds one lookup choice, a display title and a value, which Json.NET writes under the lowercase
 * keys "title" and "value".
 */
using System.ComponentModel;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public class LookupItem {
        [JsonProperty(PropertyName = "title")]
        public string Title {
            get;
            set;
        }
        [JsonProperty(PropertyName = "value")]
        [DefaultValue(-1)]
        public object Value {
            get;
            set;
        }
    }
}
