/*
 * Holds one menu flag, NavbarMode, in the base property state with a default of false, and its
 * setter calls Changed so the owner is notified. Assign copies the flag from another instance of
 * this type after the base copy.
 */
using DevExpress.Web.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap
{
    public class BootstrapMenuBootstrapSpecificSettings : PropertiesBase
    {
        public BootstrapMenuBootstrapSpecificSettings(ASPxWebControl owner)
            : base(owner)
        {
        }
        [
        DefaultValue(false),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Description("Specifies whether the menu should be displayed as navigation headers.")]
        public bool NavbarMode
        {
            get { return GetBoolProperty("NavbarMode", false); }
            set
            {
                SetBoolProperty("NavbarMode", false, value);
                Changed();
            }
        }

        /// <summary>
        /// When source is of another type, only the base state is copied and NavbarMode stays as it
        /// was.
        /// </summary>
        public override void Assign(PropertiesBase source)
        {
            base.Assign(source);
            BootstrapMenuBootstrapSpecificSettings settings = source as BootstrapMenuBootstrapSpecificSettings;
            if (settings != null)
            {
                NavbarMode = settings.NavbarMode;
            }
        }
    }
}
