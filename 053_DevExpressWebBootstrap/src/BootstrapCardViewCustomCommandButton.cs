/*
 * Defines a Bootstrap custom command button for the card view. It hides the inherited Image and
 * Styles objects from the designer, property grid and IntelliSense. In their place it exposes two
 * plain string properties, IconCssClass and CssClass, which read and write the image's sprite CSS
 * class and the button style's CSS class.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewCustomCommandButton : CardViewCustomCommandButton {
        public BootstrapCardViewCustomCommandButton() { }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ImageProperties Image { get { return base.Image; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ButtonControlStyles Styles { get { return base.Styles; } }
        [NotifyParentProperty(true), DefaultValue(""),
Description("Gets or sets the CSS class of the icon displayed within the command button."),
AutoFormatDisable()
, Localizable(false)]
        public string IconCssClass {
            get { return Image.SpriteProperties.CssClass; }
            set { Image.SpriteProperties.CssClass = value; }
        }
        [AutoFormatDisable()
, Description("Provides access to CSS classes applied to visual elements of a custom command button."),
DefaultValue(""), Localizable(false)]
        [NotifyParentProperty(true)]
        public string CssClass {
            get { return Styles.Style.CssClass; }
            set { Styles.Style.CssClass = value; }
        }
        protected BootstrapCardViewCustomCommandButtonCollection ButtonCollection {
            // Casts the owning collection with as, so it yields null when the button belongs to
            // any other collection type.
            get { return Collection as BootstrapCardViewCustomCommandButtonCollection; }
        }
    }
}
