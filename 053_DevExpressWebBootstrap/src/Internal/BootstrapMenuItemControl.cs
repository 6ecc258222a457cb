/*
 * Renders one menu or toolbar item as a list item, feeding the base list-item control with text,
 * icon, URL, badge and state from the owning menu. If no item template is set, it adds a pop-out
 * icon inside the link and a nested submenu list. Preparation then sets the checkable, active,
 * accessibility and main-item or submenu-item classes.
 */
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapMenuItemControl : BootstrapListItemControl {
		public BootstrapMenuItemControl(MenuItem item, bool isDropDownMenuItem) {
			this.Item = item;
			this.DropDownMenuItem = isDropDownMenuItem;
		}
		protected MenuItem Item { get; private set; }
		protected MenuItem ParentItem { get { return Item.Parent; } }
		protected ASPxMenuBase Menu { get { return Item.Menu; } }
		protected bool DropDownMenuItem { get; private set; }
		/// <summary>
		/// Returns null when the menu does not implement IBootstrapMenuCssClassesOwner.
		/// </summary>
		protected BootstrapMenuCssClassesBase CssClasses {
			get {
				if(Menu is IBootstrapMenuCssClassesOwner)
					return ((IBootstrapMenuCssClassesOwner)Menu).CssClasses;
				return null;
			}
		}
		protected override bool IsDropDownMenuItem {
			get { return DropDownMenuItem; }
		}
		protected override ITemplate Template {
			get { return Menu.GetItemTemplate(Item); }
		}
		protected override string TemplateContainerID {
			get { return Menu.GetItemTemplateContainerID(Item); }
		}
		protected override ITemplate TextTemplate {
			get { return Menu.GetItemTextTemplate(Item); }
		}
		protected override string TextTemplateContainerID {
			get { return Menu.GetItemTextTemplateContainerID(Item); }
		}
		protected override string Text {
			get { return Menu.HtmlEncode(Menu.GetItemText(Item)); }
		}
		protected override string IconCssClass {
			get { return Item.Image.SpritePropertiesInternal.CssClass; }
		}
		/// <summary>
		/// Only BootstrapMenuItem and BootstrapToolbarItemBase carry a text class; any other item
		/// type gives null.
		/// </summary>
		protected override string TextCssClass {
			get {
				if(Item is BootstrapMenuItem)
					return ((BootstrapMenuItem)Item).TextCssClass;
				if(Item is BootstrapToolbarItemBase)
					return ((BootstrapToolbarItemBase)Item).TextCssClass;
				return null;
			}
		}
		protected override string ToolTip {
			get { return Menu.GetItemLinkToolTip(Item); }
		}
		protected override bool Enabled {
			get { return Menu.GetItemEnabled(Item); }
		}
		protected override bool Selected {
			get { return Menu.IsCurrentItem(Item); }
		}
		protected override string Url {
			get { return Menu.GetItemNavigateUrl(Item); }
		}
		protected override string Target {
			get { return Menu.GetItemTarget(Item); }
		}
		protected override bool IsAccessible {
			get { return Menu.IsAccessibilityCompliantRender(); }
		}
		/// <summary>
		/// The badge follows the same type test as TextCssClass, so other item types get no badge.
		/// </summary>
		protected override BootstrapBadgeProperties Badge {
			get { 
				if(Item is BootstrapMenuItem)
					return ((BootstrapMenuItem)Item).Badge;
				if(Item is BootstrapToolbarItemBase)
					return ((BootstrapToolbarItemBase)Item).Badge;
				return null; 
			}
		}
		protected WebControl PopOutControl { get; private set; }
		/// <summary>
		/// Dropping the pop-out reference means a rebuilt hierarchy starts with no icon until
		/// CreateControlHierarchy adds one again.
		/// </summary>
		protected override void ClearControlFields() {
			base.ClearControlFields();
			this.PopOutControl = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// A templated item renders only what the base builds, with no pop-out icon and no
			// submenu.
			if(Template == null) {
				if(this.Menu.HasPopOutImage(Item)) {
					this.PopOutControl = BootstrapRenderUtils.CreateIconControl();
					this.LinkControl.Controls.Add(PopOutControl);
					RenderUtils.AppendDefaultDXClassName(PopOutControl, "popout");
				}
				// A menu template takes precedence over child items, so visible children are not
				// listed when a template exists.
				if(Menu.GetMenuTemplate(Item) != null)
					this.Controls.Add(new BootstrapSubMenuTemplateListControl(Item));
				else if(Item.HasVisibleChildren)
					this.Controls.Add(new BootstrapSubMenuListControl(Item));
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Items directly under the main menu never get the checkable class, even when they can
			// be checked.
			if(Menu.CanItemCheck(Item) && !this.Menu.IsMainMenu(ParentItem)) RenderUtils.AppendDefaultDXClassName(this, "checkable");
			if(Menu.IsCurrentItemParent(Item)) BootstrapRenderUtils.SetRenderState(this.StateOwner, BootstrapRenderState.Active);
			if(this.LinkControl != null) {
				if(PopOutControl != null) {
					// Modes above Bootstrap3 mark the icon as a dropdown toggle; Bootstrap3 draws
					// it as a caret icon instead.
					if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3)
						BootstrapRenderUtils.SetRenderElement(PopOutControl, BootstrapRenderElement.DropDownToggle);
					else
						BootstrapRenderUtils.PrepareIconControl(PopOutControl, "caret", Menu.IsAccessibilityCompliantRender(), false);
				}
				if(Menu.IsAccessibilityCompliantRender()) {
					// An item that opens a submenu, by template or by children, is announced as a
					// collapsed popup button.
					if(Menu.GetMenuTemplate(Item) != null || Item.HasVisibleChildren) {
						RenderUtils.SetStringAttribute(LinkControl, "role", "button");
						RenderUtils.SetStringAttribute(LinkControl, "aria-haspopup", "true");
						RenderUtils.SetStringAttribute(LinkControl, "aria-expanded", "false");
						RenderUtils.SetStringAttribute(LinkControl, "aria-label", AccessibilityUtils.MenuShowSubMenuText);
					}
				}
			}
			// A checkable submenu item with no icon of its own gets the checked-submenu icon class
			// on its image control.
			if(this.ImageControl != null && string.IsNullOrEmpty(IconCssClass) && Menu.CanItemCheck(Item) && !this.Menu.IsMainMenu(ParentItem))
				RenderUtils.AppendDefaultDXClassName(ImageControl, CssClasses.GetIconCssClassForRender("IconSubMenuItemChecked"));
			// The class depends on whether the parent is the root item: children of the root get
			// MainItem, deeper items get SubMenuItem.
			RenderUtils.AppendDefaultDXClassName(this, ParentItem.IsRootItem ? CssClasses.MainItem : CssClasses.SubMenuItem);
			RenderUtils.AppendDefaultDXClassName(this, Item.ItemStyle.CssClass);
		}
		protected override TemplateContainerBase CreateTemplateContainer() {
			return new MenuItemTemplateContainer(Item);
		}
		/// <summary>
		/// Example: a checkable submenu item with empty text and no icon has an image control, so
		/// no text control is made. An item with no text and no icon keeps a text control, so
		/// something still renders.
		/// </summary>
		protected override bool HasTextControl() {
			return !string.IsNullOrEmpty(Text) || !HasImageControl();
		}
		protected override bool HasImageControl() {
			return !string.IsNullOrEmpty(IconCssClass) ||
				(Menu.CanItemCheck(Item) && !Menu.IsMainMenu(ParentItem));
		}
	}
}
