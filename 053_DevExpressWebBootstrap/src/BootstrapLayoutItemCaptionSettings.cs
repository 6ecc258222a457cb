/*
 * Caption settings for Bootstrap layout items. A Bootstrap-specific Position is kept in the
 * property store under the key "Position", with NotSet as its default. AllowWrapCaption, Location
 * and VerticalAlign are hidden and made read-only at this level. Assign copies Position after the
 * base settings.
 */
using System.ComponentModel;
using DevExpress.Utils;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapLayoutItemCaptionSettings : LayoutItemCaptionSettings {
        public BootstrapLayoutItemCaptionSettings(LayoutItemBase item) : base(item) { }
        [Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue(BootstrapLayoutItemCaptionPosition.NotSet)]
        [DescriptionAttribute("Specifies the position of the layout item caption relative to the layout item content.")]
        public BootstrapLayoutItemCaptionPosition Position {
            // Reads the stored enum, and NotSet when nothing has been stored.
            get { return (BootstrapLayoutItemCaptionPosition)GetEnumProperty("Position", BootstrapLayoutItemCaptionPosition.NotSet); }
            set { SetEnumProperty("Position", BootstrapLayoutItemCaptionPosition.NotSet, value); }
        }

        /// <summary>
        /// Exposes only a getter, so code typed to this class cannot assign the value, although a
        /// base-typed reference can still reach the base setter.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new DefaultBoolean AllowWrapCaption {
            get { return base.AllowWrapCaption; }
        }

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutItemCaptionLocation Location {
            get { return base.Location; }
        }

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FormLayoutVerticalAlign VerticalAlign {
            get { return base.VerticalAlign; }
        }

        /// <summary>
        /// Position is copied only when the source is also Bootstrap caption settings; any other
        /// source leaves the current Position unchanged.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapLayoutItemCaptionSettings lics = source as BootstrapLayoutItemCaptionSettings;
            if(lics != null) Position = lics.Position;
        }
    }
}
