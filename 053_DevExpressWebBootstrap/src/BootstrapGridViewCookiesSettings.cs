/*
 * Keeps the grid's cookie settings but hides StoreControlWidth from designers, IntelliSense and
 * markup serialization. Its getter and setter still forward to the base value.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewCookiesSettings : ASPxGridViewCookiesSettings {
        public BootstrapGridViewCookiesSettings(ASPxGridView grid) : base(grid) { }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new bool StoreControlWidth {
            get { return base.StoreControlWidth; }
            set { base.StoreControlWidth = value; }
        }
    }
}
