/*
 * Holds three logic-call classes marked obsolete and hidden from designers and IntelliSense, plus
 * the stack panel layout component. The logic calls are plain objects whose "_type" field names
 * the client-side action: getting the current location, or showing a confirmation dialog whose yes
 * and no branches are further arrays of logic calls. StackPanel keeps its child components,
 * orientation and alignment in the component key/value store like other components. Its
 * "stackPanel" type string is one of the keys ComponentsCreationConverter recognizes.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Mobile.MobileModel;
using Newtonsoft.Json;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    [Obsolete("This type is not used anymore.  For more details and possible solutions, refer to the https://docs.example/bcid=BC4279")]
    public class LogicCall
    {
        /// <summary>
        /// Discriminator written as "_type"; each subclass sets it in its constructor.
        /// </summary>
        [JsonProperty(PropertyName = "_type")]
        public string Type;
    }
    
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicGetCurrentLocation : LogicCall
    {
        public LogicGetCurrentLocation()
        {
            Type = "GetCurrentLocation";
        }

        /// <summary>
        /// The variable names give where the client stores the location result or the error.
        /// </summary>
        [JsonProperty(PropertyName = "enableHighAccuracy")]
        public bool EnableHighAccuracy;
        [JsonProperty(PropertyName = "resultVariableName")]
        public string ResultVariableName;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
    }
    
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicShowConfirmationDialog : LogicCall
    {
        public LogicShowConfirmationDialog()
        {
            Type = "ShowConfirmDialog";
        }

        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }
        [JsonProperty(PropertyName = "message")]
        public string Message { get; set; }
        /// <summary>
        /// Logic calls to run when the user confirms; NoNext holds those run on refusal. Because
        /// they are LogicCall arrays, dialogs can nest.
        /// </summary>
        [JsonProperty(PropertyName = "yesNext")]
        public LogicCall[] YesNext { get; set; }
        [JsonProperty(PropertyName = "noNext")]
        public LogicCall[] NoNext { get; set; }
        [JsonProperty(PropertyName = "yesText")]
        public string YesText { get; set; }
        [JsonProperty(PropertyName = "noText")]
        public string NoText { get; set; }
    }
    public class StackPanel : TitledComponent, IComponentsHolder
    {
        public StackPanel()
        {
            // The "stackPanel" value is case-sensitive and must match the converter's switch key
            // exactly.
            Type = "stackPanel";
        }
        /// <summary>
        /// Child components are serialized under "components", not "items" as in Form and
        /// GroupItem.
        /// </summary>
        [JsonProperty(PropertyName = "components")]
        public List<Component> Components
        {
            get { return TryGetValue<List<Component>>("components"); }
            set { this["components"] = value; }
        }
        [JsonProperty(PropertyName = "orientation")]
        public string Orientation
        {
            get { return TryGetValue<string>("orientation"); }
            set { this["orientation"] = value; }
        }
        [JsonProperty(PropertyName = "verticalAlign")]
        public string VerticalAlign
        {
            get { return TryGetValue<string>("verticalAlign"); }
            set { this["verticalAlign"] = value; }
        }
        [JsonProperty(PropertyName = "horizontalAlign")]
        public string HorizontalAlign
        {
            get { return TryGetValue<string>("horizontalAlign"); }
            set { this["horizontalAlign"] = value; }
        }
    }
}
