/*
 * Adapts the editor CSS class settings to the Bootstrap hyperlink. The root-element class maps to
 * the inherited Hyperlink setting, and the inherited Caption is hidden from designers and
 * serialization. The icon class is not stored in this object; it reads and writes the owning
 * hyperlink's IconCssClass property. Assign copies it separately.
 */
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapHyperlinkCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapHyperlinkCssClasses(ASPxWebControl control)
            : base(control) {
        }

        /// <summary>
        /// This is null when the owner is not a BootstrapHyperLink. Icon relies on that null to
        /// fall back to an empty string.
        /// </summary>
        protected BootstrapHyperLink HyperlinkControl { get { return OwnerControl as BootstrapHyperLink; } }

        [
        DefaultValue(""),
        Localizable(false),
        DescriptionAttribute("The CSS class of an icon displayed by the Hyperlink control."),
        NotifyParentPropertyAttribute(true),
        AutoFormatEnable
        ]
        public string Icon {
            // If there is no hyperlink owner, the getter returns an empty string and the setter
            // drops the value.
            get { return HyperlinkControl == null ? string.Empty : HyperlinkControl.Properties.IconCssClass; } 
            set { if(HyperlinkControl!=null) HyperlinkControl.Properties.IconCssClass = value; } 
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Hyperlink control's root element."),
        AutoFormatEnable,
        Localizable(false),
        NotifyParentPropertyAttribute(true),
        DefaultValue("")
        ]
        public override string Control { get { return Hyperlink; } set { Hyperlink = value; } }

        [
        EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        ]
        public new string Caption { get { return base.Caption; } set { base.Caption = value; } }

        public override void Assign(PropertiesBase source) {
            // Icon lives on the owner's properties, so it is copied here explicitly. If the source
            // has no hyperlink owner it reads as empty, and if this object has none, the write is
            // dropped.
            base.Assign(source);
            BootstrapHyperlinkCssClasses src = source as BootstrapHyperlinkCssClasses;
            if(src != null) {
                Icon = src.Icon;
            }
        }

    }

    public class BootstrapBinaryImageClientSideEvents : BinaryImageClientSideEvents {
        public BootstrapBinaryImageClientSideEvents() {
        }
    }
}
