/*
 * Group item settings for Bootstrap form layouts that keep the inherited vertical alignment,
 * height and width, but hide all three from the property grid, IntelliSense and designer
 * serialization.
 */
using System.ComponentModel;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapLayoutGroupItemSettings : LayoutGroupItemSettings {
        public BootstrapLayoutGroupItemSettings(LayoutItemBase item) : base(item) {
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FormLayoutVerticalAlign VerticalAlign {
            get { return base.VerticalAlign; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Unit Width {
            get { return base.Width; }
            set { base.Width = value; }
        }
    }
}
