/*
 * Gives the Bootstrap card view a layout item collection whose known types are its Bootstrap
 * column, command, edit-mode command, group and tabbed group items; the owner constructor passes
 * straight to the base collection.
 */
using System;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewLayoutItemCollection : CardViewLayoutItemCollection {
		public BootstrapCardViewLayoutItemCollection() {
		}
		public BootstrapCardViewLayoutItemCollection(IWebControlObject owner)
			: base(owner) {
		}
		protected override Type[] GetKnownTypes() {
			return new Type[] { 
				typeof(BootstrapCardViewColumnLayoutItem),
				typeof(BootstrapCardViewCommandLayoutItem),
				typeof(BootstrapEditModeCommandLayoutItem),
				typeof(BootstrapCardViewLayoutGroup),
				typeof(BootstrapCardViewTabbedLayoutGroup) };
		}
	}
}
