/*
 * Page control properties that add cookie state persistence through two stored values, a flag
 * defaulting to false and a cookie name defaulting to an empty string. Assign copies both of them
 * after the base properties.
 */
using System.ComponentModel;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapPageControlProperties : PageControlProperties {
        public BootstrapPageControlProperties(IPropertiesOwner owner) : base(owner) { }

        [Category("Behavior"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue(false)]
        [Description("Gets or sets a value that specifies whether cookies are used to persist the information about the control.")]
        public bool SaveStateToCookies {
            // Stored under the key "SaveStateToCookies", and false when never set.
            get { return GetBoolProperty("SaveStateToCookies", false); }
            set { SetBoolProperty("SaveStateToCookies", false, value); }
        }

        [Category("Behavior"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue("")]
        [Localizable(false)]
        [Description("Gets or sets the name (identifier) of the cookie in which the control's state is persisted.")]
        public string SaveStateToCookiesID {
            // Stored under the key "SaveStateToCookiesID", and an empty string when never set.
            get { return GetStringProperty("SaveStateToCookiesID", ""); }
            set { SetStringProperty("SaveStateToCookiesID", "", value); }
        }

        /// <summary>
        /// Both cookie values are copied only when the source is also
        /// BootstrapPageControlProperties; any other source leaves them as they were.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapPageControlProperties properties = source as BootstrapPageControlProperties;
            if(properties != null) {
                SaveStateToCookies = properties.SaveStateToCookies;
                SaveStateToCookiesID = properties.SaveStateToCookiesID;
            }
        }
    }
}
