/*
 * Extends the grid view layout item collection so that its known item types are four Bootstrap
 * classes: a column layout item, an edit-mode command item, a plain group and a tabbed group.
 */
using System;
using System.Web.UI;

using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewLayoutItemCollection : GridViewLayoutItemCollection {
		public BootstrapGridViewLayoutItemCollection()
			: base() {
		}
		public BootstrapGridViewLayoutItemCollection(IWebControlObject owner)
			: base(owner) {
		}
		protected override Type[] GetKnownTypes() {
			return new Type[] { typeof(BootstrapGridViewColumnLayoutItem), typeof(BootstrapEditModeCommandLayoutItem), typeof(BootstrapGridViewLayoutGroup), typeof(BootstrapGridViewTabbedLayoutGroup) };
		}
	}
}
