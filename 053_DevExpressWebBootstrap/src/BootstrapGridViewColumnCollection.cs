/*
 * A column collection for Bootstrap grids and bands that narrows Grid with a direct cast and
 * reports IBootstrapGridViewColumn as its known item type.
 */
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewColumnCollection : GridViewColumnCollection {
        public BootstrapGridViewColumnCollection(DevExpress.Web.Internal.IWebControlObject webControlObject) : base(webControlObject) { }
        [Browsable(false)]
        public new virtual BootstrapGridView Grid {
            get { return (BootstrapGridView)base.Grid; }
        }
        protected override System.Type GetKnownType() {
            return typeof(Internal.IBootstrapGridViewColumn);
        }
    }
}
