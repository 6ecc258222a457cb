/*
 * Search panel button settings that pin the render mode to Button. DefaultButtonRenderMode returns
 * Button, RenderMode forwards to the base with Button as its declared default, and ButtonType
 * always reads Button and discards assignments.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewSearchPanelCommandButtonSettings : BootstrapGridViewCommandButtonSettings {
        public BootstrapGridViewSearchPanelCommandButtonSettings(ASPxGridView grid) : base(grid) { }

        [DefaultValue(GridCommandButtonRenderMode.Button), NotifyParentProperty(true), Description("Specifies the render mode of command buttons in the search panel.")]
        public new GridCommandButtonRenderMode RenderMode {
            get { return base.RenderMode; }
            set { base.RenderMode = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridCommandButtonRenderMode ButtonType {
            get { return GridCommandButtonRenderMode.Button; }
            // The empty setter lets markup or code assign ButtonType without error while the value
            // stays Button.
            set { }
        }

        protected override GridCommandButtonRenderMode DefaultButtonRenderMode  {
            get { return GridCommandButtonRenderMode.Button; }
        }

    }
}
