/*
 * Label settings for titled components, keeping the label location under the "location" key.
 */
using Newtonsoft.Json;
namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public class TitledComponentLabelSetting : NullValueDictionary { 
        [JsonProperty(PropertyName = "location")]
        public string Location { get { return TryGetValue<string>("location"); } set { this["location"] = value; } }
    }
}
