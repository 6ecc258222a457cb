/*
 * Customization dialog button settings with the same icon shortcut as the other Bootstrap button
 * settings. IconCssClass reads and writes the inherited image's sprite CSS class, and Image and
 * Styles are re-declared only to hide them from designers and serialization. The owner may be any
 * IPropertiesOwner.
 */
using System.ComponentModel;


namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewCustomizationDialogCommandButtonSettings : GridViewCustomizationDialogCommandButtonSettings {
        public BootstrapGridViewCustomizationDialogCommandButtonSettings(IPropertiesOwner grid) : base(grid) { }

        [AutoFormatDisable, NotifyParentProperty(true), Localizable(false), DefaultValue(""), Description("Gets or sets the CSS class of the icon to display within the command button.")]
        public string IconCssClass {
            // Shares its storage with Image.SpriteProperties.CssClass.
            get { return Image.SpriteProperties.CssClass; }
            set { Image.SpriteProperties.CssClass = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ImageProperties Image {
            get { return base.Image; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ButtonControlStyles Styles {
            get { return base.Styles; }
        }
    }
}
