/*
 * CSS classes for the progress bar editor. Control is redirected to the inherited ProgressBar
 * property, so the root class and ProgressBar share one value.
 */
namespace DevExpress.Web.Bootstrap {
    using System.ComponentModel;
    using DevExpress.Web.Internal;
    public class BootstrapProgressBarCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapProgressBarCssClasses(ASPxWebControl control)
            : base(control) {
        }

        [LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to the Progress Bar control's root element.")]
        public override string Control {
            get { return ProgressBar; }
            set { ProgressBar = value; }
        }
    }
}
