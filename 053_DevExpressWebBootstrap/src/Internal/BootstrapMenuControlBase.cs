/*
 * Builds the server control tree for Bootstrap menus. The main control renders a nav element
 * wrapping a ul list of items, and the popup control wraps a single list that carries the menu
 * attributes itself. The list controls emit one item control per visible child of ParentItem, with
 * optional separators between them. Each PrepareControlHierarchy override adds Bootstrap nav,
 * dropdown or submenu classes according to navbar mode, orientation and auto-width settings. Each
 * control reads its menu, orientation and CSS classes through its ParentItem.
 */
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap.Internal {
	using System.ComponentModel;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	[ToolboxItem(false)]
	public class BootstrapMenuControlBase : ASPxInternalWebControl {
		protected ASPxMenuBase Menu { get { return ParentItem.Menu; } }
		protected MenuItem ParentItem { get; private set; }
		protected Orientation Orientation { get { return Menu.GetOrientation(ParentItem); } }
		protected BootstrapMenuCssClassesBase CssClasses {
			get {
				// Returns null when the menu doesn't implement IBootstrapMenuCssClassesOwner.
				if(Menu is IBootstrapMenuCssClassesOwner) return ((IBootstrapMenuCssClassesOwner)Menu).CssClasses;
				return null;
			}
		}
		public BootstrapMenuControlBase(MenuItem parentItem) : base() {
			ParentItem = parentItem;
		}
	}
	public class BootstrapMenuMainControl : BootstrapMenuControlBase {
		public BootstrapMenuMainControl(MenuItem parentItem) : base(parentItem) { }
		protected override bool HasRootTag() {
			return true;
		}
		protected override string TagName {
			// Together with the Unknown TagKey below, this makes the root tag a nav element rather
			// than a standard HtmlTextWriterTag.
			get { return "nav"; }
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Unknown; }
		}
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapMainMenuListControl(ParentItem));
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AssignAttributes(Menu, this);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-menu");
			// The Clearfix element is added only to horizontal menus that aren't in auto-width
			// mode; vertical and auto-width menus get none.
			if(Orientation != Orientation.Vertical && !Menu.IsAutoWidthMode(ParentItem)) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Clearfix);
			}
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetControlCssClassForRender());
			RenderUtils.SetVisibility(this, Menu.IsClientVisible(), true);
		}
	}
	public class BootstrapPopupMenuMainControl : BootstrapMenuControlBase {
		public BootstrapPopupMenuMainControl(MenuItem parentItem) : base(parentItem) { }
		protected BootstrapPopupMenuListControl ListControl { get; private set; }
		protected override void ClearControlFields() {
			// Drops the list reference when the control fields are cleared, so the next
			// CreateControlHierarchy builds a new list.
			ListControl = null;
		}
		protected override void CreateControlHierarchy() {
			ListControl = new BootstrapPopupMenuListControl(ParentItem);
			Controls.Add(ListControl);
		}
		protected override void PrepareControlHierarchy() {
			// Attributes, classes and visibility go onto the inner list, not onto this control.
			RenderUtils.AssignAttributes(Menu, ListControl);
			RenderUtils.AppendDefaultDXClassName(ListControl, "dxbs-popup-menu");
			RenderUtils.AppendDefaultDXClassName(ListControl, CssClasses.GetControlCssClassForRender());
			RenderUtils.AppendDefaultDXClassName(ListControl, ((BootstrapMenuCssClasses)CssClasses).Menu);
			RenderUtils.SetVisibility(ListControl, Menu.IsClientVisible(), true);
		}
	}
	public class BootstrapMenuListControl : BootstrapMenuControlBase {
		public BootstrapMenuListControl(MenuItem parentItem) : base(parentItem) { }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Ul; }
		}
		protected override void CreateControlHierarchy() {
			for(int i = 0; i < ParentItem.Items.GetVisibleItemCount(); i++) {
				MenuItem item = ParentItem.Items.GetVisibleItem(i);
				// No separator is ever placed before the first item. With three visible items,
				// ShowItemSeparator is asked only about the second and third.
				if(i > 0 && Menu.ShowItemSeparator(ParentItem, item))
					Controls.Add(new BootstrapMenuSeparatorControl(ParentItem, item));
				Controls.Add(new BootstrapMenuItemControl(item, IsDropDownMenuItem));
			}
		}
		protected virtual bool IsDropDownMenuItem {
			// True only for Bootstrap versions above V3 and only for nested lists; the root item's
			// list never gets dropdown items.
			get { return BootstrapRenderUtils.BootstrapMode > BootstrapVersion.V3 && !ParentItem.IsRootItem; }
		}
	}
	public class BootstrapMainMenuListControl : BootstrapMenuListControl {
		public BootstrapMainMenuListControl(MenuItem parentItem) : base(parentItem) { }
		/// <summary>
		/// Casts the menu to BootstrapMenu, which throws if the menu is any other menu type.
		/// </summary>
		protected new BootstrapMenu Menu { get { return (BootstrapMenu)base.Menu; } }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AppendDefaultDXClassName(this, ((BootstrapMenuCssClasses)CssClasses).Menu);
			// Navbar mode chooses NavBarNav; otherwise the list is rendered as pills. Both cases
			// also get the Nav element.
			if(Menu.SettingsBootstrap.NavbarMode) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Nav, BootstrapRenderElement.NavBarNav);
			} else {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Nav, BootstrapRenderElement.NavPills);
			}
			// Vertical lists are stacked. Horizontal lists are justified only in auto-width mode.
			if(Orientation == Orientation.Vertical) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavStacked);
			} else {
				if(Menu.IsAutoWidthMode(ParentItem)) {
					BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavJustified);
				}
			}
		}
	}
	public class BootstrapPopupMenuListControl : BootstrapMenuListControl {
		public BootstrapPopupMenuListControl(MenuItem parentItem) : base(parentItem) { }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.DropDownMenu);
		}
		protected override bool IsDropDownMenuItem {
			// Unlike the base list, this doesn't check for the root item, so on Bootstrap above V3
			// every popup list renders dropdown items.
			get { return BootstrapRenderUtils.BootstrapMode > BootstrapVersion.V3; }
		}
	}
	public class BootstrapSubMenuListControl : BootstrapPopupMenuListControl {
		public BootstrapSubMenuListControl(MenuItem parentItem) : base(parentItem) { }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Added after the base DropDownMenu element, so a submenu list has both the dropdown
			// and the submenu classes.
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.SubMenu);
		}
	}
}
