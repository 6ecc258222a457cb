/*
 * Data column settings for Bootstrap grids that hide ShowInFilterControl from the designer,
 * IntelliSense and serialization while still passing reads and writes through to the base.
 */
using DevExpress.Utils;
using DevExpress.Web.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewDataColumnSettings : GridViewDataColumnSettings {
        protected internal BootstrapGridViewDataColumnSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { }

        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new DefaultBoolean ShowInFilterControl {
            get { return base.ShowInFilterControl; }
            set { base.ShowInFilterControl = value; }
        }
    }
}
