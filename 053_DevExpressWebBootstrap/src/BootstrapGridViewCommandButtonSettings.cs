/*
 * Command button settings for the Bootstrap grid that expose two string shortcuts, IconCssClass
 * and CssClass. They read and write the inherited image sprite CSS class and the button style CSS
 * class. The inherited Image and Styles objects are re-declared to hide them from designers and
 * serialization, so markup reaches these classes only through the shortcuts.
 */
using System.ComponentModel;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewCommandButtonSettings : GridViewCommandButtonSettings {
        public BootstrapGridViewCommandButtonSettings(ASPxGridView grid) : base(grid) { }

        [AutoFormatDisable, NotifyParentProperty(true), Localizable(false), DefaultValue(""), Description("Gets or sets the CSS class of the icon to display within the command button.")]
        public string IconCssClass {
            // Same backing store as Image.SpriteProperties.CssClass.
            get { return Image.SpriteProperties.CssClass; }
            set { Image.SpriteProperties.CssClass = value; }
        }

        [Description("Provides access to CSS classes applied to visual elements of a command button.")]
        [DefaultValue(""), Localizable(false), AutoFormatDisable, NotifyParentProperty(true)]
        public string CssClass {
            // Backed by Styles.Style.CssClass, so this and the style object always report the same
            // class.
            get { return Styles.Style.CssClass; }
            set { Styles.Style.CssClass = value; }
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
