/*
 * Implements a Bootstrap toolbar server control on top of a shared Bootstrap menu base, with an
 * internal subclass for grid toolbars. The toolbar supplies its own root item, CSS class container
 * and main rendering control, so the casts in its typed getters match the objects it creates. Item
 * click, command and data-bound handlers are kept in the control's Events list, and base menu
 * event arguments are wrapped in toolbar-typed ones before any handler runs. During data binding
 * an icon CSS class is read from either a site map node or an ordinary object. The grid subclass
 * loads post data in a fixed order and maps item index paths to command objects.
 */
using System;
using System.ComponentModel;
using System.Reflection;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web;
using DevExpress.Data.Helpers;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using System.Collections.Generic;
using DevExpress.Data;
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Compression;
	using DevExpress.Data.Browsing;
	using DevExpress.Utils.Text.Internal;
	using DevExpress.Utils.Zip;
	using DevExpress.Web;
	using DevExpress.Web.Design;
	[ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[
	LicenseProviderAttribute(typeof(BootstrapLicenseProvider)),
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapToolbarDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXWebToolboxItem(true),
	DXClientDocumentationProviderWeb("BootstrapToolbar")
	]
	public class BootstrapToolbar : BootstrapMenuBase {
		protected internal const string BSToolbarScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.Toolbar.js";

		public BootstrapToolbar() {
			// The license is checked when the control is constructed, and GetLicenseType below
			// reports the same type.
			LicenseUtils.ValidateLicense(typeof(BootstrapToolbar));
		}

		protected override Type GetLicenseType() { return typeof(BootstrapToolbar); }

		/// <summary>
		/// The cast holds because CreateRootItem returns a BootstrapToolbarRootItem.
		/// </summary>
		[
		Category("Misc"),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		MergableProperty(false),
		AutoFormatDisable,
		Description("Provides access to a collection of toolbar items.")
		]
		public BootstrapToolbarItemCollection Items { get { return ((BootstrapToolbarRootItem)RootItem).Items; } }

		[
		AutoFormatEnable, Category("Appearance"), PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of the Toolbar control."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public virtual BootstrapToolbarCssClasses CssClasses { get { return (BootstrapToolbarCssClasses)this.CssClassesInternal; } }

		/// <summary>
		/// The three events store their handlers in Events under separate keys. The On... overrides
		/// below read them back from there.
		/// </summary>
		[
		Category("Action"), 
		Description("Occurs on the server side once a toolbar item has been clicked.")
		]
		public event BootstrapToolbarItemEventHandler ItemClick {
			add { Events.AddHandler(EventItemClick, value); }
			remove { Events.RemoveHandler(EventItemClick, value); }
		}
		[
		Category("Action"), 
		Description("Fires when a control contained within a templated toolbar item raises the Command event.")]
		public event BootstrapToolbarItemCommandEventHandler ItemCommand {
			add { Events.AddHandler(EventItemCommand, value); }
			remove { Events.RemoveHandler(EventItemCommand, value); }
		}
		[
		Category("Data"), 
		Description("Occurs once a toolbar has been bound to a data source.")
		]
		public event BootstrapToolbarItemEventHandler ItemDataBound {
			add { Events.AddHandler(EventItemDataBound, value); }
			remove { Events.RemoveHandler(EventItemDataBound, value); }
		}

		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public BootstrapToolbarItemBase SelectedItem {
			get { return (BootstrapToolbarItemBase)SelectedItemInternal; }
			set { SetSelectedItemInternal(value); }
		}

		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new BootstrapToolbarItemBase RootItem { get { return (BootstrapToolbarItemBase)base.RootItem; } }

		/// <summary>
		/// New event arguments are built only when a handler is attached, and they carry the same
		/// item cast to BootstrapToolbarItemBase. Only handlers stored under this key are called
		/// here.
		/// </summary>
		protected override void OnItemClick(MenuItemEventArgs e) {
			BootstrapToolbarItemEventHandler handler = (BootstrapToolbarItemEventHandler)Events[EventItemClick];
			if(handler != null) {
				e = new BootstrapToolbarItemEventArgs((BootstrapToolbarItemBase)e.Item);
				handler(this, (BootstrapToolbarItemEventArgs)e);
			}
		}

		protected override void OnItemCommand(MenuItemCommandEventArgs e) {
			BootstrapToolbarItemCommandEventHandler handler = (BootstrapToolbarItemCommandEventHandler)Events[EventItemCommand];
			if(handler != null) {
				// The command name and argument are copied into a standard CommandEventArgs, which
				// the toolbar-typed arguments wrap together with the item and the command source.
				CommandEventArgs baseEventArgs = new CommandEventArgs(e.CommandName, e.CommandArgument);
				e = new BootstrapToolbarItemCommandEventArgs((BootstrapToolbarItemBase)e.Item, e.CommandSource, baseEventArgs);
				handler(this, (BootstrapToolbarItemCommandEventArgs)e);
			}
		}

		protected override void OnItemDataBound(MenuItemEventArgs e) {
			BootstrapToolbarItemEventHandler handler = (BootstrapToolbarItemEventHandler)Events[EventItemDataBound];
			if(handler != null) {
				e = new BootstrapToolbarItemEventArgs((BootstrapToolbarItemBase)e.Item);
				handler(this, (BootstrapToolbarItemEventArgs)e);
			}
		}

		/// <summary>
		/// An item needs visible children to get a pop-out image. With visible children it gets one
		/// in drop-down mode, or when ShowPopOutImages is Default or True. For example, with
		/// ShowPopOutImages set to False, an item with children shows the image only in drop-down
		/// mode.
		/// </summary>
		protected override bool HasPopOutImageCore(MenuItem item) {
			return item.HasVisibleChildren && (IsDropDownMode(item) || ShowPopOutImages != DefaultBoolean.False);
		}

		protected override BootstrapMenuCssClassesBase CreateCssClasses() {
			return new BootstrapToolbarCssClasses(this);
		}
		protected override MenuItem CreateRootItem() {
			return new BootstrapToolbarRootItem(this);
		}

		/// <summary>
		/// The rendering control is built from the toolbar root item and added as the single child
		/// that this method creates.
		/// </summary>
		protected override void CreateControlHierarchy() {
			MenuControl = new BootstrapToolbarMainControl((BootstrapToolbarRootItem)RootItem);
			Controls.Add(MenuControl);
		}

		protected override void DataBindItemProperties(MenuItem item, object itemObject, MenuDataFields dataFields) {
			base.DataBindItemProperties(item, itemObject, dataFields);
			var bsDataFields = dataFields as BootstrapMenuDataFields;
			BootstrapToolbarItemBase bsMenuItem = item as BootstrapToolbarItemBase;
			// Site map nodes are read through their string indexer. IconCssClass is assigned only
			// when the field is present, so an existing icon class is kept otherwise.
			if (itemObject is SiteMapNode) {
				SiteMapNode node = itemObject as SiteMapNode;
				if (node[bsDataFields.iconCssClassFieldName] != null) bsMenuItem.IconCssClass = node[bsDataFields.iconCssClassFieldName];
			} else {
				// Other data items are read through their type descriptors. The value is applied
				// in a callback, so IconCssClass changes only if DataUtils.GetPropertyValue calls
				// it.
				PropertyDescriptorCollection propertyDescriptors = TypeDescriptor.GetProperties(itemObject);
				if (propertyDescriptors != null)
					DataUtils.GetPropertyValue<string>(itemObject, bsDataFields.iconCssClassFieldName, propertyDescriptors,
					value => bsMenuItem.IconCssClass = value);
			}
		}
		/// <summary>
		/// The toolbar's client script is registered after the scripts of the base menu.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(BootstrapToolbar), BSToolbarScriptResourceName);
		}
		/// <summary>
		/// The name of the client-side class that script creation uses for this control.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientToolbar";
		}
		#region Hidden Properties
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ItemAutoWidth { get { return base.ItemAutoWidth; } set { base.ItemAutoWidth = value; } }
		#endregion
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// A toolbar for a grid that is kept out of the toolbox. It works with a GridToolbarHelper
	/// given at construction and keeps a command object for each item.
	/// </summary>
	[ToolboxItem(false)]
	public class BSGridToolbar : BootstrapToolbar {
		/// <summary>
		/// Keyed by item IndexPath, so items with the same index path share one entry.
		/// </summary>
		protected Dictionary<string, object> Commands { get; private set; }
		public BSGridToolbar(GridToolbarHelper toolbarHelper) {
			ToolbarHelper = toolbarHelper;
			Commands = new Dictionary<string, object>();
		}
		protected GridToolbarHelper ToolbarHelper { get; private set; }

		/// <summary>
		/// The base post data is loaded first, then the helper restores the checked state of
		/// predefined items, and last the template controls load their own post data. Only the base
		/// result is returned.
		/// </summary>
		protected override bool LoadPostData(System.Collections.Specialized.NameValueCollection postCollection) {
			bool result = base.LoadPostData(postCollection);
			ToolbarHelper.SetPredefinedItemsCheckedState(Items);
			LoadItemTemplatesState(postCollection);
			return result;
		}
		void LoadItemTemplatesState(System.Collections.Specialized.NameValueCollection postCollection) {
			List<Control> templateControls = GetItemsTemplateControls();
			foreach(Control controlToLoad in templateControls) {
				RenderUtils.LoadPostDataRecursive(controlToLoad, postCollection, true);
			}
		}
		/// <summary>
		/// Looks only at the toplevel Items and skips nested items and items without a template. A
		/// template container that FindControl cannot locate by its generated ID is skipped
		/// quietly.
		/// </summary>
		List<Control> GetItemsTemplateControls() {
			List<Control> result = new List<Control>();
			foreach(MenuItem item in Items) {
				if(item.Template == null)
					continue;
				Control itemTemplateContainer = FindControl(GetItemTemplateContainerID(item));
				if(itemTemplateContainer != null)
					result.Add(itemTemplateContainer);
			}
			return result;
		}
		protected override string GetAccessibilityMenuDescriptionText() {
			return AccessibilityUtils.GridToolbarDescriptionText;
		}

		/// <summary>
		/// Registering again for the same index path replaces the stored command.
		/// </summary>
		protected internal void RegisterItemCommand(MenuItem item, object command) {
			Commands[item.IndexPath] = command;
		}
		/// <summary>
		/// The dictionary indexer throws KeyNotFoundException when no command has been registered
		/// for the item's index path.
		/// </summary>
		protected internal object GetItemCommand(MenuItem item) {
			return Commands[item.IndexPath];
		}
	}
}
