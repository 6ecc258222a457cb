/*
 * Holds three progress bar appearance settings in the base property state: a contextual render
 * option that defaults to None, and Striped and Animated flags that default to false. Unlike the
 * badge and menu settings, none of these setters calls Changed, so an edit stores the value
 * without notifying the owner. Assign copies all three values from another instance of this type
 * after the base copy.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    using DevExpress.Web.Internal;

    public class BootstrapProgressBarBootstrapSpecificSettings : PropertiesBase {
        public BootstrapProgressBarBootstrapSpecificSettings(ASPxWebControl owner) : base(owner) {}
        
        [DefaultValue(BootstrapProgressBarRenderOption.None), NotifyParentProperty(true), AutoFormatEnable, Description("Specifies a contextual appearance style used to render the Progress Bar."), Category("Appearance")]
        public BootstrapProgressBarRenderOption RenderOption {
            // The value stored under "RenderOption" is cast back to
            // BootstrapProgressBarRenderOption on read.
            get { return (BootstrapProgressBarRenderOption)GetEnumProperty("RenderOption", BootstrapRenderOption.None); }
            // The default passed here is the one the stored value is compared with.
            set { SetEnumProperty("RenderOption", BootstrapProgressBarRenderOption.None, value); }
        }
        [DefaultValue(false), NotifyParentProperty(true), AutoFormatEnable, Description("Specifies whether or not the Progress Bar should display a striped pattern in its filled area."), Category("Appearance")]
        public bool Striped {
            get { return GetBoolProperty("Striped", false); }
            set { SetBoolProperty("Striped", false, value); }
        }
        [DefaultValue(false), NotifyParentProperty(true), AutoFormatEnable, Description("Gets or sets a value specifying whether or not the pattern displayed by a stripped Progress Bar is animated."), Category("Appearance")]
        public bool Animated {
            get { return GetBoolProperty("Animated", false); }
            set { SetBoolProperty("Animated", false, value); }
        }
        /// <summary>
        /// When source is of another type, only the base state is copied and the three settings
        /// keep their current values.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapProgressBarBootstrapSpecificSettings bsSettings = source as BootstrapProgressBarBootstrapSpecificSettings;
            if(bsSettings != null) {
                RenderOption = bsSettings.RenderOption;
                Striped = bsSettings.Striped;
                Animated = bsSettings.Animated;
            }
        }
    }
}
