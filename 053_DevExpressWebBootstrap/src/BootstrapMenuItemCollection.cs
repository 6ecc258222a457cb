/*
 * Gives menus a typed item collection in which every add, lookup and bulk operation takes or
 * returns BootstrapMenuItem. The shorter Add overloads fill the missing text, name, icon, URL or
 * target arguments with empty strings and pass them on to the five-argument overload, which builds
 * the item and stores it through AddInternal. The other members hand off to the base collection
 * under typed signatures.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing.Design;
	using DevExpress.Web;
	/// <summary>
	/// Specifies the design-time collection editor that designers open for this property.
	/// </summary>
	[Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
	public class BootstrapMenuItemCollection : MenuItemCollection {
		public BootstrapMenuItemCollection() : base() { }
		public BootstrapMenuItemCollection(BootstrapMenuItem menuItem) : base(menuItem) { }
		public new BootstrapMenuItem this[int index] {
			// Uses a direct cast, so a non-Bootstrap item at this index throws
			// InvalidCastException, unlike GetVisibleItem, which returns null.
			get { return (BootstrapMenuItem)((IList)this)[index]; }
			set { ((IList)this)[index] = value; }
		}
		public new BootstrapMenuItem Add() {
			return (BootstrapMenuItem)AddInternal(new BootstrapMenuItem());
		}
		public new BootstrapMenuItem Add(string text) {
			// For example, Add("Home") becomes Add("Home", "", "", "", ""): the name, icon class,
			// URL and target are all empty.
			return Add(text, "", "", "", "");
		}
		public new BootstrapMenuItem Add(string text, string name) {
			return Add(text, name, "", "", "");
		}
		public BootstrapMenuItem Add(string text, string name, string iconCssClass) {
			return Add(text, name, iconCssClass, "", "");
		}
		public BootstrapMenuItem Add(string text, string name, string iconCssClass, string navigateUrl) {
			return Add(text, name, iconCssClass, navigateUrl, "");
		}
		public new BootstrapMenuItem Add(string text, string name, string iconCssClass, string navigateUrl, string target) {
			return (BootstrapMenuItem)AddInternal(new BootstrapMenuItem(text, name, iconCssClass, navigateUrl, target));
		}
		public new void AddRange(IEnumerable<BootstrapMenuItem> items) {
			base.AddRange(items);
		}
		public new int IndexOf(Predicate<BootstrapMenuItem> match) {
			return base.IndexOf(match);
		}
		public new BootstrapMenuItem Find(Predicate<BootstrapMenuItem> match) {
			return base.Find(match);
		}
		public new IEnumerable<BootstrapMenuItem> FindAll(Predicate<BootstrapMenuItem> match) {
			return base.FindAll(match);
		}
		public new void RemoveAll(Predicate<BootstrapMenuItem> match) {
			base.RemoveAll(match);
		}
		public new BootstrapMenuItemCollection ForEach(Action<BootstrapMenuItem> action) {
			// Returns this collection, so calls can be chained.
			base.ForEach(action);
			return this;
		}
		public new List<TOutput> ConvertAll<TOutput>(Converter<BootstrapMenuItem, TOutput> converter) {
			return base.ConvertAll(converter);
		}
		public new BootstrapMenuItem GetVisibleItem(int index) {
			// Uses as, so a visible item that isn't a BootstrapMenuItem yields null.
			return base.GetVisibleItem(index) as BootstrapMenuItem;
		}
		public new BootstrapMenuItem FindRecursive(Predicate<BootstrapMenuItem> match) {
			return base.FindRecursive(match);
		}
		public new IEnumerable<BootstrapMenuItem> FindAllRecursive(Predicate<BootstrapMenuItem> match) {
			return base.FindAllRecursive(match);
		}
		public new void RemoveAllRecursive(Predicate<BootstrapMenuItem> match) {
			base.RemoveAllRecursive(match);
		}
		public new BootstrapMenuItem FindByName(string name) {
			// A direct cast: a null result (no match) still comes back as null, but a
			// non-Bootstrap match throws.
			return (BootstrapMenuItem)base.FindByName(name);
		}
		public new BootstrapMenuItem FindByText(string text) {
			return (BootstrapMenuItem)base.FindByText(text);
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapMenuItem);
		}
	}
}
