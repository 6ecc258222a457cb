/*
 * Server-side Bootstrap menu control that adds Bootstrap settings, typed items and typed events to
 * the base menu. Items hang off a root BootstrapMenuItem made by CreateRootItem, so the typed
 * accessors and event wrappers cast base items back to BootstrapMenuItem. During data binding,
 * DataBindItemProperties adds icon and group-start values to each item. It reads them from a
 * SiteMapNode or from any object's properties, using field names held in BootstrapMenuDataFields.
 * The lazily built SettingsBootstrap sets navbar orientation and the client object properties, and
 * it joins the state-managed objects so its view state is tracked with the rest.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapMenuDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[ToolboxTabName("DX.18.1: Bootstrap Controls"), DXWebToolboxItem(true)]
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	[DXClientDocumentationProviderWeb("BootstrapMenu")]
	public class BootstrapMenu : BootstrapMenuBase {
		/// <summary>
		/// Backing field for SettingsBootstrap; it stays null until the property is first read.
		/// </summary>
		BootstrapMenuBootstrapSpecificSettings settingsBootstrap;
		public BootstrapMenu()
			: base() {
			// Runs after the base constructor, so every new menu instance checks the license for
			// this control type.
			LicenseUtils.ValidateLicense(typeof(BootstrapMenu));
		}
		[AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Appearance"),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Provides access to the BootstrapMenu's rendering settings affecting features specific to the Bootstrap framework.")]
		public BootstrapMenuBootstrapSpecificSettings SettingsBootstrap {
			get { 
				// Created on first access with this menu as owner, so callers never get null.
				// GetOrientation, GetCreateClientObjectProperties and GetStateManagedObjects all
				// read it, and whichever runs first creates it.
				if(this.settingsBootstrap == null)
					this.settingsBootstrap = new BootstrapMenuBootstrapSpecificSettings(this);
				return settingsBootstrap;
			}
		}
		[AutoFormatEnable, DescriptionAttribute("Provides access to CSS classes applied to visual elements of the Menu control."),
		Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual BootstrapMenuCssClasses CssClasses {
			// The cast holds because CreateCssClasses supplies a BootstrapMenuCssClasses instance.
			get { return (BootstrapMenuCssClasses)CssClassesInternal; }
		}
		[DescriptionAttribute("Gets a collection that contains menu items of the menu's root level."),
#pragma warning disable DX0026
		Category("Misc"), Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor)),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
#pragma warning restore DX0026
		MergableProperty(false), AutoFormatDisable]
		public BootstrapMenuItemCollection Items {
			// Root-level items are the children of the hidden root item. The collection is a
			// BootstrapMenuItemCollection because BootstrapMenuItem creates that type for its
			// children.
			get { return this.RootItem.Items; }
		}
#pragma warning disable DX0025
		[DefaultValue(false), DescriptionAttribute("Gets or sets a value that specifies whether root item widths are calculated automatically, so that root items are resized (stretched or shrinked) proportionally to the menu control's width.")]
		[Category("Layout"), AutoFormatEnable]
		public bool ItemAutoWidth {
			// Kept in the control's property state with false as default; IsAutoWidthMode consults
			// it only for the main menu.
			get { return base.GetBoolProperty("ItemAutoWidth", false); }
			set { base.SetBoolProperty("ItemAutoWidth", false, value); }
		}
#pragma warning restore DX0025
		[Category("Action"), DescriptionAttribute("Fires after a menu item has been clicked.")]
		public event BootstrapMenuItemEventHandler ItemClick {
			// Handlers live in the shared Events list under EventItemClick, and OnItemClick looks
			// them up with the same key.
			add { Events.AddHandler(EventItemClick, value); }
			remove { Events.RemoveHandler(EventItemClick, value); }
		}
		[DescriptionAttribute("Fires when a control contained within a templated menu item raises the Command event."), Category("Action")]
		public event BootstrapMenuItemCommandEventHandler ItemCommand {
			add { Events.AddHandler(EventItemCommand, value); }
			remove { Events.RemoveHandler(EventItemCommand, value); }
		}
		[DescriptionAttribute("Occurs after a menu item has been bound to a data source."), Category("Data")]
		public event BootstrapMenuItemEventHandler ItemDataBound {
			add { Events.AddHandler(EventItemDataBound, value); }
			remove { Events.RemoveHandler(EventItemDataBound, value); }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public BootstrapMenuItem SelectedItem {
			// The cast throws InvalidCastException if the base holds a selected item that is not a
			// BootstrapMenuItem.
			get { return (BootstrapMenuItem)base.SelectedItem; }
			set { base.SelectedItem = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapMenuItem RootItem {
			get { return (BootstrapMenuItem)base.RootItem; }
		}
		protected override Type GetLicenseType() {
			return typeof(BootstrapMenu);
		}
		protected override MenuItem CreateRootItem() {
			return new BootstrapMenuItem(this);
		}
		protected internal override Orientation GetOrientation(MenuItem item) {
			// Navbar mode forces the top-level menu horizontal whatever the base would choose.
			// Submenus, and the main menu outside navbar mode, keep the base orientation.
			if(IsMainMenu(item) && SettingsBootstrap.NavbarMode) return Orientation.Horizontal;
			return base.GetOrientation(item);
		}
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapMenuItemsOwner";
		}
		protected override void DataBindItemProperties(MenuItem item, object itemObject, MenuDataFields dataFields) {
			base.DataBindItemProperties(item, itemObject, dataFields);
			// The base call binds the standard properties first. The field names for the two
			// Bootstrap-only values then come from BootstrapMenuDataFields.
			BootstrapMenuDataFields myDataFields = dataFields as BootstrapMenuDataFields;
			BootstrapMenuItem bsMenuItem = item as BootstrapMenuItem;
			// SiteMapNode values are read through its string indexer, and a key that yields null
			// leaves the item's current value untouched. The group flag passes through
			// Convert.ToBoolean, so "True" sets BeginGroup and "false" clears it.
			if(itemObject is System.Web.SiteMapNode) {
				System.Web.SiteMapNode node = itemObject as System.Web.SiteMapNode;
				if(node[myDataFields.iconCssClassFieldName] != null)
					bsMenuItem.IconCssClass = node[myDataFields.iconCssClassFieldName];
				if(node[myDataFields.beginGroupFieldName] != null)
					bsMenuItem.BeginGroup = Convert.ToBoolean(node[myDataFields.beginGroupFieldName]);
			} else {
				// Any other data object is read through its component-model property descriptors.
				// Each value is passed to a callback that sets the matching item property.
				PropertyDescriptorCollection itemProperties = TypeDescriptor.GetProperties(itemObject);
				if(itemProperties != null) {
					DataUtils.GetPropertyValue<string>(itemObject, myDataFields.iconCssClassFieldName, itemProperties, value => {bsMenuItem.IconCssClass = value;});
					DataUtils.GetPropertyValue<bool>(itemObject, myDataFields.beginGroupFieldName, itemProperties, value => { bsMenuItem.BeginGroup = value; });
				}
			}
		}
		protected override void OnItemClick(MenuItemEventArgs e) {
			// With no handler attached, nothing is built or raised. Otherwise the base arguments
			// are rewrapped so handlers receive a BootstrapMenuItem, which assumes the clicked
			// item is one.
			BootstrapMenuItemEventHandler handler = (BootstrapMenuItemEventHandler)Events[EventItemClick];
			if(handler != null) {
				e = new BootstrapMenuItemEventArgs((BootstrapMenuItem)e.Item);
				handler(this, (BootstrapMenuItemEventArgs)e);
			}
		}
		protected override void OnItemCommand(MenuItemCommandEventArgs e) {
			BootstrapMenuItemCommandEventHandler handler = (BootstrapMenuItemCommandEventHandler)Events[EventItemCommand];
			if(handler != null) {
				// Command name and argument are copied into a new CommandEventArgs, so the typed
				// arguments carry the same command data as the base ones.
				CommandEventArgs commandEventArgs = new CommandEventArgs(e.CommandName, e.CommandArgument);
				e = new BootstrapMenuItemCommandEventArgs((BootstrapMenuItem)e.Item, e.CommandSource, commandEventArgs);
				handler(this, (BootstrapMenuItemCommandEventArgs)e);
			}
		}
		protected override void OnItemDataBound(MenuItemEventArgs e) {
			BootstrapMenuItemEventHandler handler = (BootstrapMenuItemEventHandler)Events[EventItemDataBound];
			if(handler != null) {
				e = new BootstrapMenuItemEventArgs((BootstrapMenuItem)e.Item);
				handler(this, (BootstrapMenuItemEventArgs)e);
			}
		}
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientMenu";
		}
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// The key is added only in navbar mode; otherwise the client object gets no navBarMode
			// entry at all.
			if(SettingsBootstrap.NavbarMode) properties.Add("navBarMode", true);
		}
		protected override void CreateControlHierarchy() {
			// Rendering goes through a BootstrapMenuMainControl built over the root item. It is
			// stored in MenuControl as well as added to the child controls.
			MenuControl = new BootstrapMenuMainControl(RootItem);
			this.Controls.Add(MenuControl);
		}
		protected internal override bool IsAutoWidthMode(MenuItem item) {
			// Only main-menu items can be in auto-width mode, and only when ItemAutoWidth is on;
			// submenu items always report false.
			return IsMainMenu(item) && ItemAutoWidth;
		}
		protected override BootstrapMenuCssClassesBase CreateCssClasses() {
			return new BootstrapMenuCssClasses(this);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading SettingsBootstrap here creates it if needed, so its state is merged into
			// view-state handling with the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsBootstrap);
		}
	}
	public class BootstrapMenuDataFields : MenuDataFields {
		/// <summary>
		/// Both names stay null unless assigned; DataBindItemProperties uses them as keys into each
		/// data item.
		/// </summary>
		protected internal string iconCssClassFieldName;
		protected internal string beginGroupFieldName;
		public BootstrapMenuDataFields()
			: base() {
		}
	}
}
