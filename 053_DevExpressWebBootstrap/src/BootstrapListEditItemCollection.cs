/*
 * Wraps the list item collection in a typed API whose members take or return
 * BootstrapListEditItem. CreateItem and CreateEmptyClone make sure that items and clones produced
 * by the base class are of the Bootstrap types.
 */
using DevExpress.Web.Internal;
using System;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapListEditItemCollection : ListEditItemCollection {
		public BootstrapListEditItemCollection() : base() { }
		public BootstrapListEditItemCollection(IWebControlObject owner) : base(owner) { }
		public new BootstrapListEditItem this[int index] {
			// Uses as, so a non-Bootstrap item at that index comes back as null rather than
			// throwing.
			get { return GetItem(index) as BootstrapListEditItem; }
		}
		public void Add(BootstrapListEditItem item) {
			base.Add(item);
		}
		protected override ListEditItemBase CreateItem() {
			// The base Add() overload and the Add(text, value) overload below get their items from
			// here, which is why their as casts succeed.
			return new BootstrapListEditItem();
		}
		public new BootstrapListEditItem Add() {
			return base.Add() as BootstrapListEditItem;
		}
		public new BootstrapListEditItem Add(string text) {
			// The text doubles as the value; for example, Add("Red") creates an item with text
			// "Red" and value "Red".
			return Add(text, (object)text);
		}
		public new BootstrapListEditItem Add(string text, object value) {
			return base.Add(text, value) as BootstrapListEditItem;
		}
		public override ListEditItemBase Add(string text, object value, string iconCssClass) {
			var item = new BootstrapListEditItem(text, value, iconCssClass);
			Add(item);
			return item;
		}
		public new BootstrapListEditItem FindByText(string text) {
			return FindByTextInternal(text) as BootstrapListEditItem;
		}
		public new BootstrapListEditItem FindByTextWithTrim(string text) {
			return FindByTextWithTrimInternal(text) as BootstrapListEditItem;
		}
		public new BootstrapListEditItem FindByValue(object value) {
			return FindByValueInternal(value) as BootstrapListEditItem;
		}
		public int IndexOf(BootstrapListEditItem item) {
			return base.IndexOf(item);
		}
		public void Insert(int index, BootstrapListEditItem item) {
			base.Insert(index, item);
		}
		public void Remove(BootstrapListEditItem item) {
			base.Remove(item);
		}
		protected internal override ListEditItemCollection CreateEmptyClone() {
			// The clone is created without an owner.
			return new BootstrapListEditItemCollection();
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapListEditItem);
		}
	}
}
