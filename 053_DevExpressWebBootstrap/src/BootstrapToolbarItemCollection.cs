/*
 * Strongly typed collection for top-level toolbar items. Each member hides its MenuItemCollection
 * counterpart and either forwards to the base with a BootstrapToolbarItem predicate or casts the
 * result, so callers never handle plain menu items. The Add overloads build a new
 * BootstrapToolbarItem and register it through AddInternal. GetKnownType reports
 * BootstrapToolbarItem as the element type.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.Design.Serialization;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapToolbarItemCollection : MenuItemCollection {
		public BootstrapToolbarItemCollection()
			: base() {
		}
		public BootstrapToolbarItemCollection(BootstrapToolbarRootItem rootItem)
			: base(rootItem) {
		}
		/// <summary>
		/// Access goes through the non-generic IList to reach the base storage. The getter's cast
		/// throws if the stored element is not a BootstrapToolbarItem.
		/// </summary>
		public new BootstrapToolbarItem this[int index] { get { return (BootstrapToolbarItem)((System.Collections.IList)this)[index]; } set { ((System.Collections.IList)this)[index] = value; } }
		public new BootstrapToolbarItem Add() {
			return (BootstrapToolbarItem)AddInternal(new BootstrapToolbarItem());
		}
		public new BootstrapToolbarItem Add(string text) {
			// The name and the icon class default to empty strings.
			return Add(text, "", "");
		}
		public new BootstrapToolbarItem Add(string text, string name) {
			return Add(text, name, "");
		}
		public new BootstrapToolbarItem Add(string text, string name, string iconCssClass) {
			return (BootstrapToolbarItem)AddInternal(new BootstrapToolbarItem(text, name, iconCssClass));
		}
		public new void AddRange(System.Collections.Generic.IEnumerable<BootstrapToolbarItem> items) {
			base.AddRange(items);
		}
		public new int IndexOf(Predicate<BootstrapToolbarItem> match) {
			return base.IndexOf(match);
		}
		public new BootstrapToolbarItem Find(Predicate<BootstrapToolbarItem> match) {
			return base.Find(match);
		}
		public new IEnumerable<BootstrapToolbarItem> FindAll(Predicate<BootstrapToolbarItem> match) {
			return base.FindAll(match);
		}
		public new void RemoveAll(Predicate<BootstrapToolbarItem> match) {
			base.RemoveAll(match);
		}
		/// <summary>
		/// The method returns this collection so that further calls can be chained.
		/// </summary>
		public new BootstrapToolbarItemCollection ForEach(Action<BootstrapToolbarItem> action) {
			base.ForEach(action);
			return this;
		}
		public new List<TOutput> ConvertAll<TOutput>(Converter<BootstrapToolbarItem, TOutput> converter) {
			return base.ConvertAll(converter);
		}
		public new BootstrapToolbarItem GetVisibleItem(int index) {
			// Because this uses "as", the result is null both when no visible item exists at the
			// index and when the item there is of another type.
			return base.GetVisibleItem(index) as BootstrapToolbarItem;
		}
		public new BootstrapToolbarItem FindRecursive(Predicate<BootstrapToolbarItem> match) {
			return base.FindRecursive(match);
		}
		public new IEnumerable<BootstrapToolbarItem> FindAllRecursive(Predicate<BootstrapToolbarItem> match) {
			return base.FindAllRecursive(match);
		}
		public new void RemoveAllRecursive(Predicate<BootstrapToolbarItem> match) {
			base.RemoveAllRecursive(match);
		}
		public new BootstrapToolbarItem FindByName(string name) {
			// The direct cast returns null when no item is found, and throws if the match is not a
			// BootstrapToolbarItem.
			return (BootstrapToolbarItem)base.FindByName(name);
		}
		public new BootstrapToolbarItem FindByText(string text) {
			return (BootstrapToolbarItem)base.FindByText(text);
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapToolbarItem);
		}
	}
}
