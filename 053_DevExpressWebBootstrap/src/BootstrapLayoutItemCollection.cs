/*
 * Collection of layout items whose known types are the three Bootstrap item interfaces: plain
 * item, group and tabbed group.
 */
using System;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapLayoutItemCollection : LayoutItemCollection {
        public BootstrapLayoutItemCollection() {
        }

        public BootstrapLayoutItemCollection(IWebControlObject owner)
            : base(owner) {
        }
        /// <summary>
        /// Returns interface types, not classes, so any implementation of these interfaces counts
        /// as known.
        /// </summary>
        protected override Type[] GetKnownTypes() {
            return new Type[] {
                typeof(Internal.IBootstrapLayoutItem),
                typeof(Internal.IBootstrapLayoutGroup),
                typeof(Internal.IBootstrapTabbedLayoutGroup)
            };
        }
    }
}
