/*
 * Wraps the base popup menu as a Bootstrap-styled control. It swaps in Bootstrap item, data-field,
 * event-argument and render types, hides many of the base's appearance and behaviour properties
 * from designers, and registers Bootstrap CSS and client scripts. Items hang under a root
 * BootstrapMenuItem made by CreateRootItem, and Items, RootItem and SelectedItem cast back to that
 * type. During data binding, AssignMenuDataFields fixes the icon field name, which defaults to
 * IconCssClass, and DataBindItemProperties then reads that field from each site map node or data
 * object. Item events reach handlers stored in Events under the base's keys, wrapped in Bootstrap
 * argument types, and CssClasses is created on first use and joins the view-state managed objects.
 */
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Collections;
	using System.Web.UI;
	using System.Web.UI.HtmlControls;
	using System.Drawing.Design;
	using System.Drawing;
	using System.ComponentModel.Design.Serialization;
	using System.Reflection;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Utils;
	using DevExpress.Utils.Design;
	[DXWebToolboxItem(true)]
	[ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapMenuDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[LicenseProvider(typeof(DevExpress.Web.Bootstrap.Internal.BootstrapLicenseProvider))]
	[DXClientDocumentationProviderWeb("BootstrapPopupMenu")]
	public class BootstrapPopupMenu : ASPxPopupMenu, ISimpleRenderControl, IBootstrapMenuCssClassesOwner {
		/// <summary>
		/// Name of the embedded client script resource for the popup menu. RegisterIncludeScripts
		/// registers it after the general menu script.
		/// </summary>
		protected internal const string BSPopupMenuScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.PopupMenu.js";
		/// <summary>
		/// Backing field for CssClasses. It stays null until the getter first runs, and
		/// GetStateManagedObjects reads the property, so saving view state always creates it.
		/// </summary>
		BootstrapMenuCssClasses cssClasses;
		public BootstrapPopupMenu() : base() {
			// Runs after the base constructor has finished, so the license check sees a fully
			// built base control. GetLicenseType below reports this same type.
			LicenseUtils.ValidateLicense(typeof(BootstrapPopupMenu));
		}
		[
		AutoFormatDisable,
		DefaultValue(""),
		Description("Gets or sets the CSS selector of a web control or HTML element with which the current popup menu is associated."),
		Localizable(false),
		Category("Misc")
		]
		public string PopupElementCssSelector {
			// Has no storage of its own. The selector is kept in PopupElementID, the
			// designer-hidden property further down, so setting either one overwrites the other.
			get { return PopupElementID; }
			set { PopupElementID = value; }
		}
		[
		AutoFormatEnable,
		Description("Provides access to CSS classes applied to visual elements of the Popup Menu control."),
		Category("Appearance"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public virtual BootstrapMenuCssClasses CssClasses {
			get {
				// Lazy creation ties the instance to this control through the constructor
				// argument. Later reads return the same object, so changes made through the
				// property persist.
				if(cssClasses == null) {
					cssClasses = new BootstrapMenuCssClasses(this);
				}
				return cssClasses;
			}
		}
		[
		AutoFormatDisable,
		Description("Gets a collection that contains menu items of the menu's root level."),
		Category("Misc"),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapMenuItemCollection Items {
			// Hands out the root item's own collection, so adding to Items adds children directly
			// under RootItem.
			get { return RootItem.Items; }
		}
	  [
		AutoFormatDisable,
		DefaultValue(""),
		Description("Gets or sets the name of a data field (or an xml element's attribute) providing names of CSS classes that define images displayed within menu items."),
		Localizable(false),
		Category("Data"),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter))
		]
		public string IconCssClassField {
			// Reads from the control's string property store, falling back to "" when unset.
			// AssignMenuDataFields turns an empty value into the default field name IconCssClass.
			get { return GetStringProperty("IconCssClassField", ""); }
			set {
				SetStringProperty("IconCssClassField", "", value);
				// Called after the value is stored, so the base control is told that a binding
				// field changed and sees the new name.
				OnDataFieldChanged();
			}
		}
		[
		Description("Fires after a menu item has been clicked."),
		Category("Action")
		]
		public event BootstrapMenuItemEventHandler ItemClick {
			// Handlers go into the shared Events list under the base's EventItemClick key.
			// OnItemClick looks them up with that same key.
			add { Events.AddHandler(EventItemClick, value); }
			remove { Events.RemoveHandler(EventItemClick, value); }
		}
		[
		Description("Fires when a control contained within a templated menu item raises the Command event."),
		Category("Action")
		]
		public event BootstrapMenuItemCommandEventHandler ItemCommand {
			// Stored under EventItemCommand. OnItemCommand reads the same slot and casts it to the
			// Bootstrap handler type.
			add { Events.AddHandler(EventItemCommand, value); }
			remove { Events.RemoveHandler(EventItemCommand, value); }
		}
		[
		Description("Occurs after a menu item has been bound to a data source."),
		Category("Data")
		]
		public event BootstrapMenuItemEventHandler ItemDataBound {
			// Stored under EventItemDataBound. OnItemDataBound fires it after
			// DataBindItemProperties has run for an item.
			add { Events.AddHandler(EventItemDataBound, value); }
			remove { Events.RemoveHandler(EventItemDataBound, value); }
		}
		/// <summary>
		/// This property and the ones after it, through SettingsLoadingPanel, only forward to the
		/// base member. Their attributes keep them out of the property grid, designer serialization
		/// and IntelliSense, so pages use CssClasses and Bootstrap styling instead.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.FontInfo Font { get { return base.Font; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit ItemSpacing { get { return base.ItemSpacing; } set { base.ItemSpacing = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int Opacity { get { return base.Opacity; } set { base.Opacity = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Paddings Paddings { get { return base.Paddings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage SeparatorBackgroundImage { get { return base.SeparatorBackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color SeparatorColor { get { return base.SeparatorColor; } set { base.SeparatorColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string SeparatorCssClass { get { return base.SeparatorCssClass; } set { base.SeparatorCssClass = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit SeparatorHeight { get { return base.SeparatorHeight; } set { base.SeparatorHeight = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit SeparatorWidth { get { return base.SeparatorWidth; } set { base.SeparatorWidth = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Paddings SeparatorPaddings { get { return base.SeparatorPaddings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string GutterCssClass { get { return base.GutterCssClass; } set { base.GutterCssClass = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit GutterWidth { get { return base.GutterWidth; } set { base.GutterWidth = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage GutterBackgroundImage { get { return base.GutterBackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit TextIndent { get { return base.TextIndent; } set { base.TextIndent = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LoadingPanelStyle LoadingPanelStyle { get { return base.LoadingPanelStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuItemStyle ItemStyle { get { return base.ItemStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuItemStyle SubMenuItemStyle { get { return base.SubMenuItemStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuStyle SubMenuStyle { get { return base.SubMenuStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuScrollButtonStyle ScrollButtonStyle { get { return base.ScrollButtonStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LinkStyle LinkStyle { get { return base.LinkStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override String SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override String SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override ItemImageProperties HorizontalPopOutImage { get { return base.HorizontalPopOutImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override ItemImageProperties VerticalPopOutImage { get { return base.VerticalPopOutImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override ItemImageProperties VerticalPopOutRtlImage { get { return base.VerticalPopOutRtlImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuScrollButtonImageProperties ScrollUpButtonImage { get { return base.ScrollUpButtonImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuScrollButtonImageProperties ScrollDownButtonImage { get { return base.ScrollDownButtonImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuItemImageProperties ItemImage { get { return base.ItemImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override MenuItemImageProperties SubMenuItemImage { get { return base.SubMenuItemImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
		/// <summary>
		/// Unlike the override members above, this one and several below are declared without
		/// override, so they hide the base member. A caller holding a base-typed reference reaches
		/// the base property directly, and because these only forward, both paths give the same
		/// value.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override AutoSeparatorMode AutoSeparators { get { return base.AutoSeparators; } set { base.AutoSeparators = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ApplyItemStyleToTemplates { get { return base.ApplyItemStyleToTemplates; } set { base.ApplyItemStyleToTemplates = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderBetweenItemAndSubMenuMode BorderBetweenItemAndSubMenu { get { return base.BorderBetweenItemAndSubMenu; } set { base.BorderBetweenItemAndSubMenu = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool EnableAnimation { get { return base.EnableAnimation; } set { base.EnableAnimation = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool EnableCallBacks { get { return base.EnableCallBacks; } set { base.EnableCallBacks = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool EnableCallbackCompression { get { return base.EnableCallbackCompression; } set { base.EnableCallbackCompression = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool EnableHotTrack { get { return base.EnableHotTrack; } set { base.EnableHotTrack = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public bool EnableScrolling { get { return base.EnableScrolling; } set { base.EnableScrolling = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public ItemLinkMode ItemLinkMode { get { return base.ItemLinkMode; } set { base.ItemLinkMode = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DevExpress.Utils.DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowSubMenuShadow { get { return base.ShowSubMenuShadow; } set { base.ShowSubMenuShadow = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public string ImageUrlField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public string PopupElementID { get { return base.PopupElementID; } set { base.PopupElementID = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public SettingsLoadingPanel SettingsLoadingPanel { get { return base.SettingsLoadingPanel; } }
		protected override Type GetLicenseType() {
			// Returns the same type that the constructor validates, so license checks made by the
			// base class refer to this control.
			return typeof(BootstrapPopupMenu);
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapMenuItem SelectedItem {
			// The cast works when the base's selected item is a BootstrapMenuItem. A null
			// selection casts to null, while an item of another menu item type throws
			// InvalidCastException.
			get { return (BootstrapMenuItem)base.SelectedItem; }
			set { base.SelectedItem = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapMenuItem RootItem {
			// The cast holds for the root because CreateRootItem always builds a BootstrapMenuItem
			// owned by this control.
			get { return (BootstrapMenuItem)base.RootItem; }
		}
		protected override DevExpress.Web.MenuItem CreateRootItem() {
			// Builds the root as a Bootstrap item, which is what RootItem and Items cast to.
			return new BootstrapMenuItem(this);
		}
		/// <summary>
		/// Left empty, so nothing here changes the design view when a view index is passed in.
		/// </summary>
		protected override void UpdateDesignViewControls(int view) { }
		protected override string GetControlDesignerType() {
			// Returns the designer type as a name string, so the type is not referenced at compile
			// time.
			return "DevExpress.Web.Bootstrap.Design.BootstrapMenuItemsOwner";
		}
		protected override MenuDataFields CreateMenuDataFields() {
			// Supplies the Bootstrap data-field object, which carries iconCssClassFieldName for
			// AssignMenuDataFields and DataBindItemProperties.
			return new BootstrapMenuDataFields();
		}
		protected override void AssignMenuDataFields(MenuDataFields dataFields) {
			// The base fills in its own field names first, and then the icon field name is added
			// on top.
			base.AssignMenuDataFields(dataFields);
			((BootstrapMenuDataFields)dataFields).iconCssClassFieldName = string.IsNullOrEmpty(IconCssClassField) ? "IconCssClass" : IconCssClassField;
		}
		/// <summary>
		/// Example: with IconCssClassField unset or "", the name becomes "IconCssClass"; with
		/// "Icon" it stays "Icon". The cast assumes the object is a BootstrapMenuDataFields, as
		/// CreateMenuDataFields provides. Any other type throws InvalidCastException.
		/// </summary>
		protected override void DataBindItemProperties(MenuItem item, object itemObject, MenuDataFields dataFields) {
			// The base binds the standard item properties first, so only the icon class is added
			// here.
			base.DataBindItemProperties(item, itemObject, dataFields);
			// Both casts use as, so a data-field object or item of another type gives null here,
			// and the first use below then throws NullReferenceException.
			BootstrapMenuDataFields bootstrapDataFields = dataFields as BootstrapMenuDataFields;
			BootstrapMenuItem bsMenuItem = item as BootstrapMenuItem;
			// Site map nodes are read through their string indexer, while any other bound object
			// is read through its property descriptors.
			if(itemObject is System.Web.SiteMapNode) {
				System.Web.SiteMapNode node = itemObject as System.Web.SiteMapNode;
				// Assigns only when the node returns a value for the field name. A node without
				// that attribute leaves the item's IconCssClass as it was.
				if(node[bootstrapDataFields.iconCssClassFieldName] != null)
					bsMenuItem.IconCssClass = node[bootstrapDataFields.iconCssClassFieldName];
			} else {
				// TypeDescriptor gathers the object's properties, including custom descriptors, so
				// this also covers rows that are not plain classes.
				PropertyDescriptorCollection props = TypeDescriptor.GetProperties(itemObject);
				if(props != null) {
					// The lookup by field name goes to DataUtils.GetPropertyValue, which receives
					// a setter lambda that writes the found string into the item's IconCssClass.
					DataUtils.GetPropertyValue<string>(itemObject, bootstrapDataFields.iconCssClassFieldName, props, value => bsMenuItem.IconCssClass = value);
				}
			}
		}
		protected override void OnItemClick(MenuItemEventArgs e) {
			// The base handler is not called. The event fires only for handlers added through
			// ItemClick, and when none are present no argument object is created.
			BootstrapMenuItemEventHandler handler = Events[EventItemClick] as BootstrapMenuItemEventHandler;
			if(handler != null) {
				// The incoming item is cast to BootstrapMenuItem and wrapped in new Bootstrap
				// arguments. An item of another type throws InvalidCastException here.
				e = new BootstrapMenuItemEventArgs((BootstrapMenuItem)e.Item);
				// e now holds the Bootstrap arguments, so this cast always succeeds.
				handler(this, (BootstrapMenuItemEventArgs)e);
			}
		}
		protected override void OnItemCommand(MenuItemCommandEventArgs e) {
			// As with ItemClick, nothing runs and no arguments are built when no ItemCommand
			// handler is registered.
			BootstrapMenuItemCommandEventHandler handler = Events[EventItemCommand] as BootstrapMenuItemCommandEventHandler;
			if(handler != null) {
				// Rebuilds the command data from CommandName and CommandArgument, because the
				// Bootstrap argument constructor takes a CommandEventArgs together with the item
				// and the source control.
				CommandEventArgs ceArgs = new CommandEventArgs(e.CommandName, e.CommandArgument);
				// CommandSource is passed on unchanged, so handlers still see the control inside
				// the template that raised Command.
				e = new BootstrapMenuItemCommandEventArgs((BootstrapMenuItem)e.Item, e.CommandSource, ceArgs);
				handler(this, (BootstrapMenuItemCommandEventArgs)e);
			}
		}
		protected override void OnItemDataBound(MenuItemEventArgs e) {
			// Fires once per bound item after DataBindItemProperties, so handlers can read or
			// adjust the IconCssClass set there.
			BootstrapMenuItemEventHandler handler = Events[EventItemDataBound] as BootstrapMenuItemEventHandler;
			if(handler != null) {
				// Same wrapping as OnItemClick: the item is cast to BootstrapMenuItem and the
				// arguments are rebuilt in the Bootstrap type.
				e = new BootstrapMenuItemEventArgs((BootstrapMenuItem)e.Item);
				handler(this, (BootstrapMenuItemEventArgs)e);
			}
		}
		public override void RegisterStyleSheets() {
			// Does not call the base, so only the shared system CSS registered by
			// BootstrapRenderUtils is added, with DesignMode passed along.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override bool IsStateIncludeScriptEnabled() {
			// Ties the client state include script to whether client scripts are enabled at all,
			// so the two cannot differ.
			return IsScriptEnabled();
		}
		protected override void RegisterIncludeScripts() {
			// Registration order: base scripts first, then shared Bootstrap base scripts, then the
			// general menu script, and the popup menu script last.
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapPopupMenu), "DevExpress.Web.Bootstrap.Scripts.Menu.js");
			RegisterIncludeScript(typeof(BootstrapPopupMenu), BSPopupMenuScriptResourceName);
		}
		protected override void GetPopupElementIDListProperty(IDictionary properties, string propertyName, string ids) {
			// Adds the ids string as given, with no splitting or resolution, so a CSS selector set
			// through PopupElementCssSelector is passed under propertyName as written.
			properties.Add(propertyName, ids);
		}
		protected override string GetClientObjectClassName() {
			// Client class name for the client object, implemented by the scripts registered in
			// RegisterIncludeScripts.
			return "dx.BootstrapClientPopupMenu";
		}
		protected override void CreateControlHierarchy() {
			// Does not call the base. The whole rendered tree is a single
			// BootstrapPopupMenuMainControl built from the root item, kept in MenuControl and
			// added as the only child added here.
			MenuControl = new BootstrapPopupMenuMainControl(RootItem);
			Controls.Add(MenuControl);
		}
		/// <summary>
		/// Left empty, so no preparation step runs after the hierarchy is created.
		/// </summary>
		protected override void PrepareControlHierarchy() { }
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses to the base's state-managed objects so its values are tracked, saved
			// and restored with the control's view state. Reading the property here creates it if
			// needed.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
		BootstrapMenuCssClassesBase IBootstrapMenuCssClassesOwner.CssClasses {
			// Goes through the virtual CssClasses property, so a subclass that overrides it is
			// also what the interface returns.
			get { return CssClasses; }
		}
	}
}
