/*
 * Models the items of a Bootstrap toolbar as layers over the menu item model. The event-argument
 * types re-expose the affected item as a toolbar item. An abstract base hides the menu item's
 * image, style, scroll and adaptive members from designers, and maps its own CSS settings onto the
 * inherited item style and sprite image. The base also adds a lazily created badge and a
 * TextCssClass string; both join view state through GetStateManagedObjects and are copied by
 * Assign. BootstrapToolbarItem adds Bootstrap-specific settings, and both concrete items make
 * their child collection a BootstrapToolbarMenuItemCollection by overriding CreateItemsCollection.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapToolbarItemCommandEventArgs : MenuItemCommandEventArgs {
		public BootstrapToolbarItemCommandEventArgs(BootstrapToolbarItemBase item, object commandSource, CommandEventArgs originalArgs)
			: base(item, commandSource, originalArgs) {
		}
		/// <summary>
		/// This cast cannot fail for instances built through this constructor, because the
		/// constructor only accepts a BootstrapToolbarItemBase.
		/// </summary>
		public new BootstrapToolbarItemBase Item { get { return (BootstrapToolbarItemBase)base.Item; } }
	}
	public class BootstrapToolbarItemEventArgs : MenuItemEventArgs {
		public BootstrapToolbarItemEventArgs(BootstrapToolbarItemBase item) : base(item) {
		}
		/// <summary>
		/// The same reasoning as for the command arguments applies: the constructor only accepts a
		/// BootstrapToolbarItemBase, so this cast succeeds for items passed through it.
		/// </summary>
		public new BootstrapToolbarItemBase Item { get { return (BootstrapToolbarItemBase)base.Item; } }
	}
	public abstract class BootstrapToolbarItemBase : MenuItem, Bootstrap.Internal.IBSBadgeOwner {
		/// <summary>
		/// Backing field for Badge. It stays null until Badge is first read.
		/// </summary>
		private BootstrapBadgeProperties badge;
		public BootstrapToolbarItemBase() { }
		/// <summary>
		/// The base constructor receives an empty string as its third argument. The icon is then
		/// set through IconCssClass, which writes it to the sprite CSS class of the hidden Image.
		/// </summary>
		public BootstrapToolbarItemBase(string text, string name, string iconCssClass)
			: base(text, name, "") {
			IconCssClass = iconCssClass;
		}
		protected internal BootstrapToolbarItemBase(ASPxMenuBase menuControl)
			: base(menuControl) {
		}
		/// <summary>
		/// Each hidden member below delegates unchanged to the base, so menu rendering code keeps
		/// working. The attributes only remove the member from the property grid, IntelliSense and
		/// designer serialization.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Boolean EnableScrolling { get { return base.EnableScrolling; } set { base.EnableScrolling = value; } }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new MenuItemImageProperties Image { get { return base.Image; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemImageProperties SubMenuItemImage { get { return base.SubMenuItemImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ItemImageProperties PopOutImage { get { return base.PopOutImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new MenuScrollButtonImageProperties ScrollUpButtonImage { get { return base.ScrollUpButtonImage; } }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new MenuScrollButtonImageProperties ScrollDownButtonImage { get { return base.ScrollDownButtonImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ItemImageProperties SubMenuPopOutImage { get { return base.SubMenuPopOutImage; } }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new MenuItemStyle ItemStyle { get { return base.ItemStyle; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuScrollButtonStyle ScrollButtonStyle { get { return base.ScrollButtonStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new MenuItemStyle SubMenuItemStyle { get { return base.SubMenuItemStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new MenuStyle SubMenuStyle { get { return base.SubMenuStyle; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MenuItemCollection Items { get { return base.Items; } }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ASPxMenuBase Menu { get { return base.Menu; } }
		[DefaultValue("")]
		[Description("Gets or sets the name of a CSS class applied to the toolbar item element.")]
		[AutoFormatDisable]
		[Localizable(false)]
		public string CssClass {
			// The value is stored in the hidden ItemStyle, so this property and ItemStyle.CssClass
			// always read and write the same value.
			get { return ItemStyle.CssClass; }
			set { ItemStyle.CssClass = value; }
		}
		[Description("Gets or sets the CSS class of the icon displayed within the toolbar item.")]
		[DefaultValue("")]
		[Localizable(false)]
		[AutoFormatDisable]
		public string IconCssClass {
			// The icon is stored as the sprite CSS class of the inherited Image. The item
			// therefore shows an icon from a CSS class rather than from an image URL.
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[Description("Gets or sets the name of a CSS class applied to the toolbar item's text element.")]
		[AutoFormatDisable]
		[DefaultValue("")]
		[Localizable(false)]
		public string TextCssClass {
			// The value is kept under the key "TextCssClass" with an empty-string default. A read
			// before any set therefore returns "".
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}
		[Description("Gets settings of a badge displayed within the toolbar item.")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapBadgeProperties Badge {
			get {
				// The badge is created on first read, with this item as its owner.
				// GetStateManagedObjects and Assign both read Badge, so calling either one forces
				// the badge to exist.
				if (badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// The badge is added to the item's state-managed objects, so its settings are tracked
			// and restored together with the item's own view state.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Badge);
		}
		public override void Assign(CollectionItem source) {
			// The base copies the inherited menu item state first. The badge and TextCssClass are
			// copied only when the source is also a toolbar item; for any other MenuItem source,
			// only the base part is copied.
			base.Assign(source);
			BootstrapToolbarItemBase rootItem = source as BootstrapToolbarItemBase;
			if (rootItem != null) {
				Badge.Assign(rootItem.Badge);
				TextCssClass = rootItem.TextCssClass;
			}
		}
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// Badge text is HTML-encoded through the owning menu. The item must therefore already
			// belong to a control when this runs.
			return Menu.HtmlEncode(text);
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public BootstrapToolbar Toolbar {
			// This is a direct cast: it yields null when the item has no menu, and throws if the
			// menu is not a BootstrapToolbar.
			get { return (BootstrapToolbar)base.Menu; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new BootstrapToolbarItemBase Parent { get { return (BootstrapToolbarItemBase)base.Parent; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int AdaptivePriority { get { return base.AdaptivePriority; } set { base.AdaptivePriority = value; } }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string AdaptiveText { get { return base.AdaptiveText; } set { base.AdaptiveText = value; } }
	}
	/// <summary>
	/// A top-level toolbar item. The shorter constructors chain down to the three-argument one,
	/// filling any missing text, name or icon class with empty strings.
	/// </summary>
	public class BootstrapToolbarItem : BootstrapToolbarItemBase {
		private BootstrapToolbarItemBootstrapSpecificSettings settingsBootstrap;
		public BootstrapToolbarItem()
			: this("") {
		}
		public BootstrapToolbarItem(string text)
			: this(text, "") {
		}
		public BootstrapToolbarItem(string text, string name)
			: this(text, name, "") {
		}
		public BootstrapToolbarItem(string text, string name, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		[Description("Provides access to a Toolbar item's rendering settings affecting features specific to the Bootstrap framework.")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapToolbarItemBootstrapSpecificSettings SettingsBootstrap {
			get {
				// The settings are created lazily with this item as their owner. Both Assign and
				// GetStateManagedObjects read this property, so either call creates the settings.
				if (settingsBootstrap == null)
					settingsBootstrap = new BootstrapToolbarItemBootstrapSpecificSettings(this);
				return settingsBootstrap;
			}
		}
		[Description("Gets a collection that contains the toolbar items of the current toolbar item.")]
		[AutoFormatDisable]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[MergableProperty(false)]
		public new BootstrapToolbarMenuItemCollection Items { get { return (BootstrapToolbarMenuItemCollection)base.Items; } }
		public override void Assign(CollectionItem source) {
			// The base runs first and copies the menu state, the badge and TextCssClass. The
			// Bootstrap settings are copied only from another BootstrapToolbarItem.
			base.Assign(source);
			BootstrapToolbarItem rootItem = source as BootstrapToolbarItem;
			if (rootItem != null) {
				SettingsBootstrap.Assign(rootItem.SettingsBootstrap);
			}
		}
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapToolbarMenuItemCollection(this);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// The settings are appended after the base list, which already contains the badge.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsBootstrap);
		}
	}
	/// <summary>
	/// A child item inside a toolbar item's collection. It has no SettingsBootstrap, and its
	/// parameterless constructor calls base() without setting IconCssClass.
	/// </summary>
	public class BootstrapToolbarMenuItem : BootstrapToolbarItemBase {
		public BootstrapToolbarMenuItem()
			: base() {
		}
		public BootstrapToolbarMenuItem(string text)
			: this(text, "") {
		}
		public BootstrapToolbarMenuItem(string text, string name)
			: this(text, name, "") {
		}
		public BootstrapToolbarMenuItem(string text, string name, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		[AutoFormatDisable]
		[Description("Gets a collection that contains the toolbar items of the current toolbar item.")]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[MergableProperty(false)]
		public new BootstrapToolbarMenuItemCollection Items { get { return (BootstrapToolbarMenuItemCollection)base.Items; } }
		protected override MenuItemCollection CreateItemsCollection() {
			return new BootstrapToolbarMenuItemCollection(this);
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool DropDownMode { get { return base.DropDownMode; } set { base.DropDownMode = value; } }
	}
}
