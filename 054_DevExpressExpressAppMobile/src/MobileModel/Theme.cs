/*
 * Carries the color and appearance settings of the client UI theme as plain string properties.
 * Json.NET writes them under the names in their attributes. Some are camel case and others are
 * hyphenated, so each property's JSON key must be read from its attribute rather than from its C#
 * name. Each value is passed through as a string and is not checked or parsed here.
 */
using Newtonsoft.Json;
namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    public class Theme
    {
        [JsonProperty(PropertyName = "colorHue")]
        public string ColorHue { get; set; }
        [JsonProperty(PropertyName = "colorAccent")]
        public string ColorAccent { get; set; }
        [JsonProperty(PropertyName = "colorSelectedText")]
        public string ColorSelectedText { get; set; }
        [JsonProperty(PropertyName = "appearance")]
        public string Appearance { get; set; }
        /// <summary>
        /// Hyphenated keys such as "base-accent" cannot be C# names, so the attribute maps them to
        /// the Pascal-case properties.
        /// </summary>
        [JsonProperty(PropertyName = "base-accent")]
        public string BaseAccent { get; set; }
        [JsonProperty(PropertyName = "base-text-color")]
        public string BaseTextColor { get; set; }
        [JsonProperty(PropertyName = "base-bg")]
        public string BaseBackground { get; set; }
        [JsonProperty(PropertyName = "base-border-color")]
        public string BaseBorderColor { get; set; }
        [JsonProperty(PropertyName = "base-border-radius")]
        public string BaseBorderRadius { get; set; }
        [JsonProperty(PropertyName = "toolbar-bg")]
        public string ToolbarBackground { get; set; }
        [JsonProperty(PropertyName = "slideoutview-bg")]
        public string SlideOutViewBackground { get; set; }
        [JsonProperty(PropertyName = "form-field-item-color")]
        public string FormFieldItemColor { get; set; }
        [JsonProperty(PropertyName = "toolbar-color")]
        public string ToolbarColor { get; set; }
    }
}
