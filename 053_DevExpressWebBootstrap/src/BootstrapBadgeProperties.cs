/*
 * Holds a badge's CSS class, icon CSS class and text in the base property state, where each is
 * keyed by its own name and defaults to an empty string. Every setter calls Changed after storing
 * the value, so the owner is told of each edit, including edits made through Assign. GetBadgeText
 * lets an owner that implements IBSBadgeOwner rewrite the text before it is used. IsEmpty builds
 * on that rewritten text, so whether a badge counts as empty depends on the owner as well as on
 * Text.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapBadgeProperties : PropertiesBase {
        public BootstrapBadgeProperties(IPropertiesOwner owner) : base(owner) {}
        [DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, Description("Gets or sets the name of a CSS class applied to the badge element."), Category("Appearance"), LocalizableAttribute(false)]
        public string CssClass {
            get { return GetStringProperty("CssClass", ""); }
            set {
                SetStringProperty("CssClass", "", value);
                Changed();
            }
        }

        [DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, Description("Gets or sets the CSS class of the icon displayed within the badge."), Category("Appearance"), LocalizableAttribute(false)]
        public string IconCssClass {
            get { return GetStringProperty("IconCssClass", ""); }
            set {
                SetStringProperty("IconCssClass", "", value);
                Changed();
            }
        }

        [DefaultValue(""), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the text displayed within the badge."), LocalizableAttribute(false)]
        public string Text {
            get { return GetStringProperty("Text", ""); }
            set {
                SetStringProperty("Text", "", value);
                Changed();
            }
        }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            // When source is some other PropertiesBase, only the base state is copied and the
            // three badge values stay as they were.
            BootstrapBadgeProperties badgeProperties = source as BootstrapBadgeProperties;
            if(badgeProperties != null) {
                CssClass = badgeProperties.CssClass;
                IconCssClass = badgeProperties.IconCssClass;
                Text = badgeProperties.Text;
            }
        }
        /// <summary>
        /// Without an IBSBadgeOwner owner, the raw Text is returned unchanged.
        /// </summary>
        protected internal string GetBadgeText() {
            IBSBadgeOwner owner = Owner as IBSBadgeOwner;
            if(owner == null) return Text;
            return owner.ProcessBadgeText(Text);
        }
        /// <summary>
        /// True only when the processed text, IconCssClass and CssClass are all null or empty, so a
        /// badge with only an icon class is not empty.
        /// </summary>
        protected internal bool IsEmpty() {
            return string.IsNullOrEmpty(GetBadgeText()) && string.IsNullOrEmpty(IconCssClass) && string.IsNullOrEmpty(CssClass);
        }
    }
}
