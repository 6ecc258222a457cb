/*
 * Adds a Striped flag to the grid's Bootstrap-specific settings. The flag is kept in the base
 * property store under the key "Striped" with false as its default, and Assign copies it after the
 * base settings are copied.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewBootstrapSpecificSettings : BootstrapGridBootstrapSpecificSettings {
        public BootstrapGridViewBootstrapSpecificSettings(ASPxWebControl owner) : base(owner) { }

        [AutoFormatEnable, DefaultValue(false), NotifyParentProperty(true), Description("Specifies whether the grid rows are striped.")]
        public virtual bool Striped {
            get { return GetBoolProperty("Striped", false); }
            set { SetEnumProperty("Striped", false, value); }
        }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapGridViewBootstrapSpecificSettings src = source as BootstrapGridViewBootstrapSpecificSettings;
            // A source of any other settings type still gets the base copy; only Striped is
            // skipped.
            if (src != null)
                Striped = src.Striped;
        }
    }
}
