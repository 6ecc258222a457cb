/*
 * Defines the item and collection types that make up a Bootstrap grid view's toolbar, built on the
 * general grid toolbar item and collection classes. The abstract item base stores CssClass in the
 * item style and IconCssClass in the image's sprite properties, adds a lazily created badge, and
 * re-declares many inherited menu members to hide them. The three concrete item types differ
 * mainly in which collection CreateItemsCollection builds. That gives the tree its shape: a root
 * item holds top-level items, and each top-level item holds menu items that can nest further menu
 * items. Badge and SettingsBootstrap are merged into the state-managed objects and copied by
 * Assign after the base copy.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Shared base for the root, top-level and child toolbar items; it carries the grid link,
	/// command, CSS classes and badge common to all three.
	/// </summary>
	public abstract class BootstrapGridViewToolbarItemBase : GridToolbarItem {
		/// <summary>
		/// Text, Name and IconCssClass are set through their properties; the IconCssClass setter
		/// reads Image, so it depends on the base constructor having left Image readable.
		/// </summary>
		public BootstrapGridViewToolbarItemBase(string text, string name, string iconCssClass)
			: base() {
			Text = text;
			Name = name;
			IconCssClass = iconCssClass;
		}
		/// <summary>
		/// Used for items the toolbar creates itself, such as the root item; text, name and icon
		/// keep their base defaults.
		/// </summary>
		protected internal BootstrapGridViewToolbarItemBase(BootstrapGridViewToolbar toolbar)
			: base(toolbar) {
		}
		/// <summary>
		/// A plain cast, so a null Grid yields null and a grid of any other type throws
		/// InvalidCastException.
		/// </summary>
		protected internal BootstrapGridView GridView {
			get { return (BootstrapGridView)Grid; }
		}
		protected override DevExpress.Web.Internal.GridToolbarHelperBase ToolbarHelper {
			get {
				// Null until the item belongs to a grid, so callers of ToolbarHelper must handle a
				// null helper.
				if(GridView == null) return null;
				return GridView.ToolbarHelper;
			}
		}
		[DefaultValue(BootstrapGridViewToolbarCommand.Custom)]
		[NotifyParentProperty(true)]
		[Description("Gets or sets a command to execute when the item is clicked.")]
		public new BootstrapGridViewToolbarCommand Command {
			// The value lives in the untyped CommandInternal and is cast to the Bootstrap command
			// enum on each read.
			get { return (BootstrapGridViewToolbarCommand)CommandInternal; }
			set { CommandInternal = value; }
		}
		/// <summary>
		/// Value the base uses for Command when none has been set.
		/// </summary>
		protected override object DefaultCommand {
			get { return GridViewToolbarCommand.Custom; }
		}
		[AutoFormatDisable]
		[DefaultValue("")]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the name of a CSS class applied to the toolbar item element.")]
		[Localizable(false)]
		public string CssClass {
			// No field of its own: the class is kept in ItemStyle.CssClass, which stays in use
			// here although ItemStyle is hidden below.
			get { return ItemStyle.CssClass; }
			set { ItemStyle.CssClass = value; }
		}
		[DefaultValue("")]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the CSS class of the icon displayed by the toolbar item.")]
		[Localizable(false)]
		[AutoFormatDisable]
		public string IconCssClass {
			// The icon class is kept on the image's sprite properties, cast to
			// ImageSpriteProperties, so it shares storage with the hidden Image property.
			get { return ((ImageSpriteProperties)Image.SpriteProperties).CssClass; }
			set { ((ImageSpriteProperties)Image.SpriteProperties).CssClass = value; }
		}
		/// <summary>
		/// Backing field for Badge, left null until Badge is first read.
		/// </summary>
		BootstrapBadgeProperties badge;
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets settings of a badge displayed within the item.")]
		public BootstrapBadgeProperties Badge {
			get {
				// Created on first read, so Badge never returns null and any reader, including
				// state handling and Assign, creates it as a side effect.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new BootstrapGridViewToolbarItemBase Parent { get { return (BootstrapGridViewToolbarItemBase)base.Parent; } }
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds the badge to the base item's state-managed objects so its view state is
			// tracked, saved and loaded with the item's own state.
			return ViewStateUtils.GetMergedStateManagedObjects(
				base.GetStateManagedObjects(),
				new IStateManager[] { Badge }
			);
		}
		/// <summary>
		/// The base copy runs first; the badge is copied only when the source is also a Bootstrap
		/// toolbar item, so other sources transfer base properties only.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapGridViewToolbarItemBase sourceItem = source as BootstrapGridViewToolbarItemBase;
			if(sourceItem != null) {
				Badge.Assign(sourceItem.Badge);
			}
		}
		/// <summary>
		/// This and the following re-declarations hide inherited menu members from the property
		/// grid, IntelliSense and markup serialization, while still reading and writing the base
		/// values.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int AdaptivePriority {
			get { return base.AdaptivePriority; }
			set { base.AdaptivePriority = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string AdaptiveText {
			get { return base.AdaptiveText; }
			set { base.AdaptiveText = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool EnableScrolling {
			get { return base.EnableScrolling; }
			set { base.EnableScrolling = value; }
		}
		/// <summary>
		/// Hidden from users, yet IconCssClass still reads and writes through this Image.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemImageProperties Image { get { return base.Image; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemImageProperties SubMenuItemImage { get { return base.SubMenuItemImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ItemImageProperties PopOutImage { get { return base.PopOutImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuScrollButtonImageProperties ScrollUpButtonImage { get { return base.ScrollUpButtonImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuScrollButtonImageProperties ScrollDownButtonImage { get { return base.ScrollDownButtonImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ItemImageProperties SubMenuPopOutImage { get { return base.SubMenuPopOutImage; } }
		/// <summary>
		/// Hidden from users, yet CssClass still reads and writes through this ItemStyle.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemStyle ItemStyle { get { return base.ItemStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuScrollButtonStyle ScrollButtonStyle { get { return base.ScrollButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemStyle SubMenuItemStyle { get { return base.SubMenuItemStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuStyle SubMenuStyle { get { return base.SubMenuStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemCollection Items { get { return base.Items; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ASPxMenuBase Menu { get { return base.Menu; } }
	}
	/// <summary>
	/// Top-level toolbar item; its children are BootstrapGridViewToolbarMenuItem instances, and it
	/// alone adds Bootstrap-specific settings.
	/// </summary>
	public class BootstrapGridViewToolbarItem : BootstrapGridViewToolbarItemBase {
		/// <summary>
		/// Each shorter constructor fills the missing arguments with empty strings, so every public
		/// path ends at the three-argument base constructor.
		/// </summary>
		public BootstrapGridViewToolbarItem()
			: this("") {
		}
		public BootstrapGridViewToolbarItem(string text)
			: this(text, "") {
		}
		public BootstrapGridViewToolbarItem(string text, string name)
			: this(text, name, "") {
		}
		public BootstrapGridViewToolbarItem(string text, string name, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		/// <summary>
		/// Used when the toolbar itself creates the item.
		/// </summary>
		protected internal BootstrapGridViewToolbarItem(BootstrapGridViewToolbar owner)
			: base(owner) {
		}
		/// <summary>
		/// Backing field for SettingsBootstrap, created on first read like the badge.
		/// </summary>
		BootstrapToolbarItemBootstrapSpecificSettings settingsBootstrap;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		[Description("Provides access to the toolbar item's rendering settings affecting features specific to the Bootstrap framework.")]
		[AutoFormatEnable]
		public BootstrapToolbarItemBootstrapSpecificSettings SettingsBootstrap {
			get {
				if(settingsBootstrap == null)
					settingsBootstrap = new BootstrapToolbarItemBootstrapSpecificSettings(this);
				return settingsBootstrap;
			}
		}
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatDisable]
		[NotifyParentProperty(true)]
		[Description("Gets a collection that contains child items of the current toolbar item.")]
		[MergableProperty(false)]
		public new BootstrapGridViewToolbarMenuItemCollection Items {
			// The cast holds because CreateItemsCollection below builds this collection type.
			get { return (BootstrapGridViewToolbarMenuItemCollection)base.Items; }
		}
		public override void Assign(CollectionItem source) {
			// base.Assign already copies the badge; this adds SettingsBootstrap, and only when the
			// source is also a top-level item.
			base.Assign(source);
			BootstrapGridViewToolbarItem sourceItem = source as BootstrapGridViewToolbarItem;
			if(sourceItem != null) {
				SettingsBootstrap.Assign(sourceItem.SettingsBootstrap);
			}
		}
		/// <summary>
		/// Called by the base to create the child collection, which fixes the children's type as
		/// menu items.
		/// </summary>
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapGridViewToolbarMenuItemCollection(this);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// The base call already includes the badge, so the merged result is the base item
			// state, then Badge, then SettingsBootstrap.
			return ViewStateUtils.GetMergedStateManagedObjects(
				base.GetStateManagedObjects(),
				new IStateManager[] { SettingsBootstrap }
			);
		}
	}
	/// <summary>
	/// Child item of a top-level item; it has a badge but no SettingsBootstrap, so the inherited
	/// Assign copies base properties and the badge only.
	/// </summary>
	public class BootstrapGridViewToolbarMenuItem : BootstrapGridViewToolbarItemBase {
		public BootstrapGridViewToolbarMenuItem()
			: this("") {
		}
		public BootstrapGridViewToolbarMenuItem(string text)
			: this(text, "") {
		}
		public BootstrapGridViewToolbarMenuItem(string text, string name)
			: this(text, name, "") {
		}
		public BootstrapGridViewToolbarMenuItem(string text, string name, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		[MergableProperty(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable]
		[Description("Gets a collection that contains child items of the current toolbar item.")]
		public new BootstrapGridViewToolbarMenuItemCollection Items {
			// Safe cast because CreateItemsCollection below creates this collection type.
			get { return (BootstrapGridViewToolbarMenuItemCollection)base.Items; }
		}
		protected override MenuItemCollection CreateItemsCollection() {
			// Children of a menu item are menu items again, which allows submenus of any depth.
			return new BootstrapGridViewToolbarMenuItemCollection(this);
		}
		/// <summary>
		/// DropDownMode is hidden from designers and code completion but still stores its value in
		/// the base.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public new bool DropDownMode { get { return base.DropDownMode; } set { base.DropDownMode = value; } }
	}
	/// <summary>
	/// Typed collection of top-level items; each member delegates to the generic base helper with
	/// BootstrapGridViewToolbarItem as the element type.
	/// </summary>
	public class BootstrapGridViewToolbarItemCollection : GridToolbarItemCollection {
		public BootstrapGridViewToolbarItemCollection() { }
		/// <summary>
		/// Used by the root item to own its list of top-level items.
		/// </summary>
		public BootstrapGridViewToolbarItemCollection(GridToolbarItem rootItem)
			: base(rootItem) { }
		public new BootstrapGridViewToolbarItem this[int index] {
			// Goes through the non-generic IList indexer; reading throws InvalidCastException if
			// the stored element is not a BootstrapGridViewToolbarItem.
			get { return (BootstrapGridViewToolbarItem)((System.Collections.IList)this)[index]; }
			set { ((System.Collections.IList)this)[index] = value; }
		}
		/// <summary>
		/// The new item is passed to AddInternal and the returned object is cast back to the
		/// concrete type.
		/// </summary>
		public new BootstrapGridViewToolbarItem Add() { return (BootstrapGridViewToolbarItem)AddInternal(new BootstrapGridViewToolbarItem()); }
		/// <summary>
		/// Missing arguments become empty strings, as in the item constructors.
		/// </summary>
		public new BootstrapGridViewToolbarItem Add(string text) { return Add(text, "", ""); }
		public new BootstrapGridViewToolbarItem Add(string text, string name) { return Add(text, name, ""); }
		public new BootstrapGridViewToolbarItem Add(string text, string name, string iconCssClass) {
			return (BootstrapGridViewToolbarItem)AddInternal(new BootstrapGridViewToolbarItem(text, name, iconCssClass));
		}
		public new void AddRange(IEnumerable<BootstrapGridViewToolbarItem> items) { AddRange<BootstrapGridViewToolbarItem>(items); }
		public new int IndexOf(Predicate<BootstrapGridViewToolbarItem> match) { return IndexOf<BootstrapGridViewToolbarItem>(match); }
		public new BootstrapGridViewToolbarItem Find(Predicate<BootstrapGridViewToolbarItem> match) { return Find<BootstrapGridViewToolbarItem>(match); }
		public new IEnumerable<BootstrapGridViewToolbarItem> FindAll(Predicate<BootstrapGridViewToolbarItem> match) { return FindAll<BootstrapGridViewToolbarItem>(match); }
		public new void RemoveAll(Predicate<BootstrapGridViewToolbarItem> match) { RemoveAll<BootstrapGridViewToolbarItem>(match); }
		/// <summary>
		/// Returns this collection so further calls can be chained.
		/// </summary>
		public new BootstrapGridViewToolbarItemCollection ForEach(Action<BootstrapGridViewToolbarItem> action) { ForEach<BootstrapGridViewToolbarItem>(action); return this; }
		public new List<TOutput> ConvertAll<TOutput>(Converter<BootstrapGridViewToolbarItem, TOutput> converter) {
			return base.ConvertAll<TOutput, BootstrapGridViewToolbarItem>(converter);
		}
		/// <summary>
		/// Uses as, so a visible item of another type comes back as null instead of throwing.
		/// </summary>
		public new BootstrapGridViewToolbarItem GetVisibleItem(int index) { return base.GetVisibleItem(index) as BootstrapGridViewToolbarItem; }
		public new BootstrapGridViewToolbarItem FindRecursive(Predicate<BootstrapGridViewToolbarItem> match) {
			return base.FindRecursive<BootstrapGridViewToolbarItem>(match);
		}
		public new IEnumerable<BootstrapGridViewToolbarItem> FindAllRecursive(Predicate<BootstrapGridViewToolbarItem> match) {
			return base.FindAllRecursive<BootstrapGridViewToolbarItem>(match);
		}
		public new void RemoveAllRecursive(Predicate<BootstrapGridViewToolbarItem> match) {
			base.RemoveAllRecursive<BootstrapGridViewToolbarItem>(match);
		}
		/// <summary>
		/// Direct casts: a null result from the base stays null, but a match of another item type
		/// throws.
		/// </summary>
		public new BootstrapGridViewToolbarItem FindByName(string name) { return (BootstrapGridViewToolbarItem)base.FindByName(name); }
		public new BootstrapGridViewToolbarItem FindByText(string text) { return (BootstrapGridViewToolbarItem)base.FindByText(text); }
		/// <summary>
		/// Reports BootstrapGridViewToolbarItem to the base collection as the element type it
		/// holds.
		/// </summary>
		protected override Type GetKnownType() { return typeof(BootstrapGridViewToolbarItem); }
	}
	/// <summary>
	/// Typed collection of menu items, used by both top-level items and menu items for their
	/// children; it mirrors the top-level collection member for member.
	/// </summary>
	public class BootstrapGridViewToolbarMenuItemCollection : GridToolbarItemCollection {
		public BootstrapGridViewToolbarMenuItemCollection() { }
		/// <summary>
		/// Takes any item base as parent, so the same collection type serves both top-level and
		/// nested menu items.
		/// </summary>
		public BootstrapGridViewToolbarMenuItemCollection(BootstrapGridViewToolbarItemBase parent)
			: base(parent) { }
		public new BootstrapGridViewToolbarMenuItem this[int index] {
			// Throws InvalidCastException on read if the element is not a
			// BootstrapGridViewToolbarMenuItem.
			get { return (BootstrapGridViewToolbarMenuItem)((System.Collections.IList)this)[index]; }
			set { ((System.Collections.IList)this)[index] = value; }
		}
		/// <summary>
		/// The new menu item goes through AddInternal and the result is cast back.
		/// </summary>
		public new BootstrapGridViewToolbarMenuItem Add() { return (BootstrapGridViewToolbarMenuItem)AddInternal(new BootstrapGridViewToolbarMenuItem()); }
		public new BootstrapGridViewToolbarMenuItem Add(string text) { return Add(text, "", ""); }
		public new BootstrapGridViewToolbarMenuItem Add(string text, string name) { return Add(text, name, ""); }
		public new BootstrapGridViewToolbarMenuItem Add(string text, string name, string iconCssClass) {
			return (BootstrapGridViewToolbarMenuItem)AddInternal(new BootstrapGridViewToolbarMenuItem(text, name, iconCssClass));
		}
		public new void AddRange(IEnumerable<BootstrapGridViewToolbarMenuItem> items) { AddRange<BootstrapGridViewToolbarMenuItem>(items); }
		public new int IndexOf(Predicate<BootstrapGridViewToolbarMenuItem> match) { return IndexOf<BootstrapGridViewToolbarMenuItem>(match); }
		public new BootstrapGridViewToolbarMenuItem Find(Predicate<BootstrapGridViewToolbarMenuItem> match) { return Find<BootstrapGridViewToolbarMenuItem>(match); }
		public new IEnumerable<BootstrapGridViewToolbarMenuItem> FindAll(Predicate<BootstrapGridViewToolbarMenuItem> match) { return FindAll<BootstrapGridViewToolbarMenuItem>(match); }
		public new void RemoveAll(Predicate<BootstrapGridViewToolbarMenuItem> match) { RemoveAll<BootstrapGridViewToolbarMenuItem>(match); }
		/// <summary>
		/// Returns this collection so further calls can be chained.
		/// </summary>
		public new BootstrapGridViewToolbarMenuItemCollection ForEach(Action<BootstrapGridViewToolbarMenuItem> action) { ForEach<BootstrapGridViewToolbarMenuItem>(action); return this; }
		public new List<TOutput> ConvertAll<TOutput>(Converter<BootstrapGridViewToolbarMenuItem, TOutput> converter) {
			return base.ConvertAll<TOutput, BootstrapGridViewToolbarMenuItem>(converter);
		}
		/// <summary>
		/// Uses as, so an element of another type yields null.
		/// </summary>
		public new BootstrapGridViewToolbarMenuItem GetVisibleItem(int index) { return base.GetVisibleItem(index) as BootstrapGridViewToolbarMenuItem; }
		public new BootstrapGridViewToolbarMenuItem FindRecursive(Predicate<BootstrapGridViewToolbarMenuItem> match) {
			return base.FindRecursive<BootstrapGridViewToolbarMenuItem>(match);
		}
		public new IEnumerable<BootstrapGridViewToolbarMenuItem> FindAllRecursive(Predicate<BootstrapGridViewToolbarMenuItem> match) {
			return base.FindAllRecursive<BootstrapGridViewToolbarMenuItem>(match);
		}
		public new void RemoveAllRecursive(Predicate<BootstrapGridViewToolbarMenuItem> match) {
			base.RemoveAllRecursive<BootstrapGridViewToolbarMenuItem>(match);
		}
		/// <summary>
		/// Direct casts: null passes through, a match of another type throws.
		/// </summary>
		public new BootstrapGridViewToolbarMenuItem FindByName(string name) { return (BootstrapGridViewToolbarMenuItem)base.FindByName(name); }
		public new BootstrapGridViewToolbarMenuItem FindByText(string text) { return (BootstrapGridViewToolbarMenuItem)base.FindByText(text); }
		/// <summary>
		/// Reports BootstrapGridViewToolbarMenuItem to the base collection as the element type it
		/// holds.
		/// </summary>
		protected override Type GetKnownType() { return typeof(BootstrapGridViewToolbarMenuItem); }
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Root of the toolbar tree; only code in the assembly can construct it, and its Items hold the
	/// top-level toolbar items.
	/// </summary>
	public class BootstrapGridViewToolbarRootItem : BootstrapGridViewToolbarItemBase {
		protected internal BootstrapGridViewToolbarRootItem(BootstrapGridViewToolbar toolbar)
			: base(toolbar) {
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable]
		[MergableProperty(false)]
		public new BootstrapGridViewToolbarItemCollection Items {
			// Safe cast because CreateItemsCollection below creates a
			// BootstrapGridViewToolbarItemCollection.
			get { return (BootstrapGridViewToolbarItemCollection)base.Items; }
		}
		protected override MenuItemCollection CreateItemsCollection() {
			// Passing this makes the root the owner of the top-level collection, so the root's
			// children are top-level items, not menu items.
			return new BootstrapGridViewToolbarItemCollection(this);
		}
	}
}
