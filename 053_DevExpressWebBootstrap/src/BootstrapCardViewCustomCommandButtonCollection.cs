/*
 * Custom command button collection whose constructor only hands its owner to the base collection.
 */
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewCustomCommandButtonCollection : CardViewCustomCommandButtonCollection {
        public BootstrapCardViewCustomCommandButtonCollection(IWebControlObject owner)
            : base(owner) { }
    }
}
