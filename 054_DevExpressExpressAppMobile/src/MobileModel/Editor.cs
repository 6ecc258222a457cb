using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.DC;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    /// <summary>
    /// Describes an editor component. Its placeholder, hint, value, maximum length and read-only
    /// settings are stored as entries of the component's own key/value store under their camel-case
    /// JSON names, so setting a property and setting the matching key are the same thing.
    /// </summary>
    public class Editor : TitledComponent
    {
        [JsonProperty(PropertyName = "placeholder")]
        public string Placeholder
        {
            get
            {
                return TryGetValue<string>("placeholder");
            }
            set
            {
                this["placeholder"] = value;
            }
        }
        [JsonProperty(PropertyName = "hint")]
        public string Hint
        {
            get
            {
                return TryGetValue<string>("hint");
            }
            set
            {
                this["hint"] = value;
            }
        }
        /// <summary>
        /// Typed as object because the bound value can be of any type the editor shows.
        /// </summary>
        [JsonProperty(PropertyName = "value")]
        public object Value
        {
            get
            {
                return TryGetValue<object>("value");
            }
            set
            {
                this["value"] = value;
            }
        }
        /// <summary>
        /// Unlike most members here it is an int, so the getter asks the store for an int under
        /// "maxLength".
        /// </summary>
        [JsonProperty(PropertyName = "maxLength")]
        public int MaxLength
        {
            get
            {
                return TryGetValue<int>("maxLength");
            }
            set
            {
                this["maxLength"] = value;
            }
        }
        /// <summary>
        /// Typed as object rather than bool, so a value other than true or false can be stored and
        /// sent as is.
        /// </summary>
        [JsonProperty(PropertyName = "readOnly")]
        public object ReadOnly
        {
            get
            {
                return TryGetValue<object>("readOnly");
            }
            set
            {
                this["readOnly"] = value;
            }
        }
    }
}
