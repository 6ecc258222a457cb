/*
 * Lets Bootstrap markup set an icon by CSS class on adaptive command buttons. The icon class is
 * stored in the inherited image's sprite properties. The inherited Image and Styles are
 * re-declared only to hide them from designers, IntelliSense and serialization.
 */
using System.ComponentModel;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewAdaptiveCommandButtonSettings : GridViewAdaptiveCommandButtonSettings {
        public BootstrapGridViewAdaptiveCommandButtonSettings(ASPxGridView grid) : base(grid) { }

        [DefaultValue(""), Localizable(false), AutoFormatDisable, NotifyParentProperty(true), Description("Gets or sets the CSS class of the icon to display within the command button.")]
        public string IconCssClass {
            // Reads and writes through Image, so IconCssClass and Image.SpriteProperties.CssClass
            // are one stored value; setting either changes the other.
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
