/*
 * Help-text settings for Bootstrap layout items. VerticalAlign is hidden behind a read-only
 * override, and a Bootstrap Position is stored under the key "Position" with NotSet as its
 * default. Assign copies that value after the base settings.
 */
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapLayoutItemHelpTextSettings : LayoutItemHelpTextSettings {
        public BootstrapLayoutItemHelpTextSettings(LayoutItemBase item) : base(item) { }

        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override HelpTextVerticalAlign VerticalAlign {
            get { return base.VerticalAlign; }
        }

        [Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
        [DefaultValue(BootstrapLayoutItemHelpTextPosition.NotSet)]
        [DescriptionAttribute("Gets or sets the position of the layout item help text.")]
        public BootstrapLayoutItemHelpTextPosition Position {
            // Returns NotSet until a value has been stored.
            get { return (BootstrapLayoutItemHelpTextPosition)GetEnumProperty("Position", BootstrapLayoutItemHelpTextPosition.NotSet); }
            set { SetEnumProperty("Position", BootstrapLayoutItemHelpTextPosition.NotSet, value); }
        }
        /// <summary>
        /// Position is copied only from other Bootstrap help-text settings; other sources leave it
        /// unchanged.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BootstrapLayoutItemHelpTextSettings lics = source as BootstrapLayoutItemHelpTextSettings;
            if(lics != null) Position = lics.Position;
        }
    }
}
