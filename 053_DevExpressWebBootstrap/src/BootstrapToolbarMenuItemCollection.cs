/*
 * Provides strongly typed toolbar menu item collections and their supporting types. Every member
 * of the collection forwards to the MenuItemCollection base and casts the result to
 * BootstrapToolbarMenuItem, or uses it as a generic type argument. The Add overloads build new
 * items and pass them to AddInternal. The internal root item makes its Items collection a
 * BootstrapToolbarItemCollection by creating one in CreateItemsCollection. A small settings class
 * holds a per-item RenderOption and copies it in Assign.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapToolbarMenuItemCollection : MenuItemCollection {
		public BootstrapToolbarMenuItemCollection() : base() { }
		public BootstrapToolbarMenuItemCollection(BootstrapToolbarItemBase item) : base(item) { }
		/// <summary>
		/// The getter uses a hard cast, so it throws InvalidCastException if the stored item is of
		/// another type. The setter passes the value straight to the base.
		/// </summary>
		public new BootstrapToolbarMenuItem this[int index] {
			get { return (BootstrapToolbarMenuItem)base[index]; }
			set { base[index] = value; }
		}
		public new BootstrapToolbarMenuItem Add() {
			return (BootstrapToolbarMenuItem)base.AddInternal(new BootstrapToolbarMenuItem());
		}
		/// <summary>
		/// The shorter overloads fill the missing arguments with empty strings and go through the
		/// three-argument overload, so Add("Save") is the same as Add("Save", "", "").
		/// </summary>
		public new BootstrapToolbarMenuItem Add(string text) {
			return Add(text, String.Empty, String.Empty);
		}
		public new BootstrapToolbarMenuItem Add(string text, string name) {
			return Add(text, name, String.Empty);
		}
		public new BootstrapToolbarMenuItem Add(string text, string name, string iconCssClass) {
			return (BootstrapToolbarMenuItem)base.AddInternal(new BootstrapToolbarMenuItem(text, name, iconCssClass));
		}
		public void AddRange(IEnumerable<BootstrapToolbarMenuItem> items) {
			base.AddRange<BootstrapToolbarMenuItem>(items);
		}
		public new int IndexOf(Predicate<BootstrapToolbarMenuItem> match) {
			return base.IndexOf<BootstrapToolbarMenuItem>(match);
		}
		public BootstrapToolbarMenuItem Find(Predicate<BootstrapToolbarMenuItem> match) {
			return base.Find<BootstrapToolbarMenuItem>(match);
		}
		public IEnumerable<BootstrapToolbarMenuItem> FindAll(Predicate<BootstrapToolbarMenuItem> match) {
			return base.FindAll<BootstrapToolbarMenuItem>(match);
		}
		public void RemoveAll(Predicate<BootstrapToolbarMenuItem> match) {
			base.RemoveAll<BootstrapToolbarMenuItem>(match);
		}
		/// <summary>
		/// The collection itself is returned so that calls can be chained.
		/// </summary>
		public new BootstrapToolbarMenuItemCollection ForEach(Action<BootstrapToolbarMenuItem> action) {
			base.ForEach<BootstrapToolbarMenuItem>(action);
			return this;
		}
		public List<TOutput> ConvertAll<TOutput>(Converter<BootstrapToolbarMenuItem, TOutput> converter) {
			return base.ConvertAll<TOutput, BootstrapToolbarMenuItem>(converter);
		}
		/// <summary>
		/// This uses `as`, so an item of another type yields null here, while the indexer would
		/// throw.
		/// </summary>
		public new BootstrapToolbarMenuItem GetVisibleItem(int index) {
			return base.GetVisibleItem(index) as BootstrapToolbarMenuItem;
		}
		public BootstrapToolbarMenuItem FindRecursive(Predicate<BootstrapToolbarMenuItem> match) {
			return base.FindRecursive<BootstrapToolbarMenuItem>(match);
		}
		public IEnumerable<BootstrapToolbarMenuItem> FindAllRecursive(Predicate<BootstrapToolbarMenuItem> match) {
			return base.FindAllRecursive<BootstrapToolbarMenuItem>(match);
		}
		public void RemoveAllRecursive(Predicate<BootstrapToolbarMenuItem> match) {
			base.RemoveAllRecursive<BootstrapToolbarMenuItem>(match);
		}
		/// <summary>
		/// A null result from the base passes through the cast as null. A match of another type
		/// throws.
		/// </summary>
		public new BootstrapToolbarMenuItem FindByName(string name) {
			return (BootstrapToolbarMenuItem)base.FindByName(name);
		}
		public new BootstrapToolbarMenuItem FindByText(string text) {
			return (BootstrapToolbarMenuItem)base.FindByText(text);
		}
		/// <summary>
		/// The collection reports BootstrapToolbarMenuItem as its item type.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapToolbarMenuItem);
		}
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// The root of the toolbar item tree; its Items getter narrows the base collection.
	/// </summary>
	public class BootstrapToolbarRootItem : BootstrapToolbarItemBase {
		protected internal BootstrapToolbarRootItem(ASPxMenuBase menuControl)
			: base(menuControl) {
		}
		[AutoFormatDisable,
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false)]
		public new BootstrapToolbarItemCollection Items {
			// This cast holds because CreateItemsCollection below creates a
			// BootstrapToolbarItemCollection.
			get { return (BootstrapToolbarItemCollection)base.Items; }
		}
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapToolbarItemCollection(this);
		}
	}
}
namespace DevExpress.Web.Bootstrap {
	public class BootstrapToolbarItemBootstrapSpecificSettings : PropertiesBase {
		public BootstrapToolbarItemBootstrapSpecificSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[Category("Appearance")]
		[DefaultValue(BootstrapRenderOption.Default)]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[Description("Specifies a contextual appearance style applied to the toolbar item")]
		public virtual BootstrapRenderOption RenderOption {
			// Returns BootstrapRenderOption.Default when no value has been stored.
			get { return (BootstrapRenderOption)GetEnumProperty("RenderOption", BootstrapRenderOption.Default); }
			set {
				SetEnumProperty("RenderOption", BootstrapRenderOption.Default, value);
				// Changed() is called after every set, including a set to the default value.
				Changed();
			}
		}
		/// <summary>
		/// RenderOption is copied only when the source is of this same type. Any other source gets
		/// only the base assignment.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapToolbarItemBootstrapSpecificSettings src = source as BootstrapToolbarItemBootstrapSpecificSettings;
			if(src != null)
				this.RenderOption = src.RenderOption;
		}
	}
}
