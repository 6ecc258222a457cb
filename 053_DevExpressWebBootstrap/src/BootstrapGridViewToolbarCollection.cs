/*
 * Typed collection of Bootstrap grid toolbars: the indexer, FindByName and Add cast the base
 * results to BootstrapGridViewToolbar, and GetKnownType names that type as the collection's item
 * type.
 */
using System;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewToolbarCollection : GridToolbarCollection {
		public BootstrapGridViewToolbarCollection(ASPxGridView grid) : base(grid) { }
		public new BootstrapGridViewToolbar this[int index] { get { return (BootstrapGridViewToolbar)GetItem(index); } }
		public new BootstrapGridViewToolbar FindByName(string name) {
			return (BootstrapGridViewToolbar)base.FindByName(name);
		}
		public new BootstrapGridViewToolbar Add() {
			// Creates a fresh toolbar, hands it to AddInternal and returns the result cast back to
			// the Bootstrap type.
			return (BootstrapGridViewToolbar)AddInternal(new BootstrapGridViewToolbar());
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapGridViewToolbar);
		}
	}
}
