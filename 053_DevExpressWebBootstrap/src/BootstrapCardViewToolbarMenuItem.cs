/*
 * Provides the typed item and collection classes for a card view toolbar. Menu items keep their
 * children in a menu item collection. The internal root item keeps the top-level items in a
 * toolbar item collection. Each owner builds its collection through CreateItemsCollection and
 * exposes it again under a typed Items property. Both collection classes wrap the base
 * collection's generic helpers with versions fixed to their own item type, and their Add overloads
 * build a new item and pass it to AddInternal.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Web.UI.HtmlControls;
using DevExpress.Web.Internal;
using DevExpress.Utils;
using System.Drawing.Design;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// A toolbar item that can hold nested menu items. Every constructor chains down to the
	/// three-string one and fills missing arguments with empty strings, so new
	/// BootstrapCardViewToolbarMenuItem("Save") gets the name "" and the icon class "".
	/// </summary>
	public class BootstrapCardViewToolbarMenuItem : BootstrapCardViewToolbarItemBase {
		public BootstrapCardViewToolbarMenuItem()
			: this("") {
		}
		public BootstrapCardViewToolbarMenuItem(string text)
			: this(text, "") {
		}
		public BootstrapCardViewToolbarMenuItem(string text, string name)
			: this(text, name, "") {
		}
		public BootstrapCardViewToolbarMenuItem(string text, string name, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		/// <summary>
		/// Hides the base Items with a typed view. The cast relies on CreateItemsCollection below
		/// having produced the collection the base returns. If that factory returned another type,
		/// this getter would throw InvalidCastException.
		/// </summary>
		[
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false),
		Description("Gets a collection that contains child items of the current toolbar item.")
		]
		public new BootstrapCardViewToolbarMenuItemCollection Items { get { return (BootstrapCardViewToolbarMenuItemCollection)base.Items; } }
		/// <summary>
		/// Supplies the child collection with this item as its parent, so every child of a menu
		/// item sits in a menu item collection.
		/// </summary>
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapCardViewToolbarMenuItemCollection(this);
		}
		/// <summary>
		/// Declared again only to hide it from the property grid, designer serialization and
		/// IntelliSense; reads and writes still go straight to the base property.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool DropDownMode {
			get { return base.DropDownMode; }
			set { base.DropDownMode = value; }
		}
	}
	/// <summary>
	/// Holds the top-level toolbar items. Each typed member forwards to the base generic helper
	/// with BootstrapCardViewToolbarItem as the type argument.
	/// </summary>
	public class BootstrapCardViewToolbarItemCollection : GridToolbarItemCollection {
		public BootstrapCardViewToolbarItemCollection() : base() { }
		public BootstrapCardViewToolbarItemCollection(GridToolbarItem rootItem) : base(rootItem) { }
		/// <summary>
		/// Reads and writes go through the non-generic IList indexer. The getter casts, so an
		/// element of another type raises InvalidCastException.
		/// </summary>
		public new BootstrapCardViewToolbarItem this[int index] { get { return (BootstrapCardViewToolbarItem)((IList)this)[index]; } set { ((IList)this)[index] = value; } }
		/// <summary>
		/// Creates a default item, adds it through AddInternal and returns it cast back. The text
		/// overloads below pass empty strings for an omitted name and icon class.
		/// </summary>
		public BootstrapCardViewToolbarItem Add() {
			return (BootstrapCardViewToolbarItem)AddInternal(new BootstrapCardViewToolbarItem());
		}
		public BootstrapCardViewToolbarItem Add(string text) {
			return Add(text, "", "");
		}
		public BootstrapCardViewToolbarItem Add(string text, string name) {
			return Add(text, name, "");
		}
		public BootstrapCardViewToolbarItem Add(string text, string name, string iconCssClass) {
			return (BootstrapCardViewToolbarItem)AddInternal(new BootstrapCardViewToolbarItem(text, name, iconCssClass));
		}
		public void AddRange(IEnumerable<BootstrapCardViewToolbarItem> items) {
			AddRange<BootstrapCardViewToolbarItem>(items);
		}
		public int IndexOf(Predicate<BootstrapCardViewToolbarItem> match) {
			return IndexOf<BootstrapCardViewToolbarItem>(match);
		}
		public BootstrapCardViewToolbarItem Find(Predicate<BootstrapCardViewToolbarItem> match) {
			return Find<BootstrapCardViewToolbarItem>(match);
		}
		public IEnumerable<BootstrapCardViewToolbarItem> FindAll(Predicate<BootstrapCardViewToolbarItem> match) {
			return FindAll<BootstrapCardViewToolbarItem>(match);
		}
		public void RemoveAll(Predicate<BootstrapCardViewToolbarItem> match) {
			RemoveAll<BootstrapCardViewToolbarItem>(match);
		}
		/// <summary>
		/// Runs the action on each item and returns the collection itself, so calls can be chained.
		/// </summary>
		public BootstrapCardViewToolbarItemCollection ForEach(Action<BootstrapCardViewToolbarItem> action) {
			ForEach<BootstrapCardViewToolbarItem>(action);
			return this;
		}
		public List<TOutput> ConvertAll<TOutput>(Converter<BootstrapCardViewToolbarItem, TOutput> converter) {
			return ConvertAll<TOutput, BootstrapCardViewToolbarItem>(converter);
		}
		/// <summary>
		/// Uses as rather than a cast, so a visible item of another type yields null instead of an
		/// exception. FindByName and FindByText below cast, and would throw in that case.
		/// </summary>
		public new BootstrapCardViewToolbarItem GetVisibleItem(int index) {
			return base.GetVisibleItem(index) as BootstrapCardViewToolbarItem;
		}
		public new BootstrapCardViewToolbarItem FindRecursive(Predicate<BootstrapCardViewToolbarItem> match) {
			return FindRecursive<BootstrapCardViewToolbarItem>(match);
		}
		public IEnumerable<BootstrapCardViewToolbarItem> FindAllRecursive(Predicate<BootstrapCardViewToolbarItem> match) {
			return FindAllRecursive<BootstrapCardViewToolbarItem>(match);
		}
		public void RemoveAllRecursive(Predicate<BootstrapCardViewToolbarItem> match) {
			RemoveAllRecursive<BootstrapCardViewToolbarItem>(match);
		}
		public new BootstrapCardViewToolbarItem FindByName(string name) {
			return (BootstrapCardViewToolbarItem)base.FindByName(name);
		}
		public new BootstrapCardViewToolbarItem FindByText(string text) {
			return (BootstrapCardViewToolbarItem)base.FindByText(text);
		}
		/// <summary>
		/// Reports BootstrapCardViewToolbarItem as the item type the base collection works with.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapCardViewToolbarItem);
		}
	}
	/// <summary>
	/// Same shape as the collection above but typed for menu items.
	/// BootstrapCardViewToolbarMenuItem creates it to hold its children.
	/// </summary>
	public class BootstrapCardViewToolbarMenuItemCollection : GridToolbarItemCollection {
		public BootstrapCardViewToolbarMenuItemCollection() : base() { }
		public BootstrapCardViewToolbarMenuItemCollection(BootstrapCardViewToolbarItemBase parent) : base(parent) { }
		public new BootstrapCardViewToolbarMenuItem this[int index] { get { return (BootstrapCardViewToolbarMenuItem)((IList)this)[index]; } set { ((IList)this)[index] = value; } }
		public BootstrapCardViewToolbarMenuItem Add() {
			return (BootstrapCardViewToolbarMenuItem)AddInternal(new BootstrapCardViewToolbarMenuItem());
		}
		public BootstrapCardViewToolbarMenuItem Add(string text) {
			return Add(text, "", "");
		}
		public BootstrapCardViewToolbarMenuItem Add(string text, string name) {
			return Add(text, name, "");
		}
		public BootstrapCardViewToolbarMenuItem Add(string text, string name, string iconCssClass) {
			return (BootstrapCardViewToolbarMenuItem)AddInternal(new BootstrapCardViewToolbarMenuItem(text, name, iconCssClass));
		}
		public void AddRange(IEnumerable<BootstrapCardViewToolbarMenuItem> items) {
			AddRange<BootstrapCardViewToolbarMenuItem>(items);
		}
		public int IndexOf(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			return IndexOf<BootstrapCardViewToolbarMenuItem>(match);
		}
		public BootstrapCardViewToolbarMenuItem Find(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			return Find<BootstrapCardViewToolbarMenuItem>(match);
		}
		public IEnumerable<BootstrapCardViewToolbarMenuItem> FindAll(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			return FindAll<BootstrapCardViewToolbarMenuItem>(match);
		}
		public void RemoveAll(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			RemoveAll<BootstrapCardViewToolbarMenuItem>(match);
		}
		public BootstrapCardViewToolbarMenuItemCollection ForEach(Action<BootstrapCardViewToolbarMenuItem> action) {
			ForEach<BootstrapCardViewToolbarMenuItem>(action);
			return this;
		}
		public List<TOutput> ConvertAll<TOutput>(Converter<BootstrapCardViewToolbarMenuItem, TOutput> converter) {
			return ConvertAll<TOutput, BootstrapCardViewToolbarMenuItem>(converter);
		}
		/// <summary>
		/// As in the toolbar collection, a mismatched visible item returns null here, while
		/// FindByName and FindByText cast and throw.
		/// </summary>
		public new BootstrapCardViewToolbarMenuItem GetVisibleItem(int index) {
			return base.GetVisibleItem(index) as BootstrapCardViewToolbarMenuItem;
		}
		public new BootstrapCardViewToolbarMenuItem FindRecursive(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			return FindRecursive<BootstrapCardViewToolbarMenuItem>(match);
		}
		public IEnumerable<BootstrapCardViewToolbarMenuItem> FindAllRecursive(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			return FindAllRecursive<BootstrapCardViewToolbarMenuItem>(match);
		}
		public void RemoveAllRecursive(Predicate<BootstrapCardViewToolbarMenuItem> match) {
			RemoveAllRecursive<BootstrapCardViewToolbarMenuItem>(match);
		}
		public new BootstrapCardViewToolbarMenuItem FindByName(string name) {
			return (BootstrapCardViewToolbarMenuItem)base.FindByName(name);
		}
		public new BootstrapCardViewToolbarMenuItem FindByText(string text) {
			return (BootstrapCardViewToolbarMenuItem)base.FindByText(text);
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapCardViewToolbarMenuItem);
		}
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Internal root of the toolbar item tree, built with the toolbar it belongs to. Unlike a menu
	/// item, its Items holds BootstrapCardViewToolbarItem entries, which makes it the owner of the
	/// top-level items.
	/// </summary>
	public class BootstrapCardViewToolbarRootItem : BootstrapCardViewToolbarItemBase {
		protected internal BootstrapCardViewToolbarRootItem(BootstrapCardViewToolbar toolbar)
			: base(toolbar) { }
		[
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		MergableProperty(false)
		]
		public new BootstrapCardViewToolbarItemCollection Items { get { return (BootstrapCardViewToolbarItemCollection)base.Items; } }
		/// <summary>
		/// Creates the top-level collection with this root as its owner; the typed Items property
		/// above casts to this type.
		/// </summary>
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapCardViewToolbarItemCollection(this);
		}
	}
}
