/*
 * Renders a submenu from the parent item's menu template. It instantiates the template into a
 * MenuItemTemplateContainer for that item, inside a div, in place of a list of child items.
 */
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSubMenuTemplateListControl: BootstrapPopupMenuListControl {
		public BootstrapSubMenuTemplateListControl(MenuItem parentItem) : base(parentItem) { 
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void CreateControlHierarchy() {
			MenuItemTemplateContainer templateContainer = new MenuItemTemplateContainer(ParentItem);
			// BootstrapMenuItemControl adds this control only when GetMenuTemplate returns a
			// template for the item.
			Menu.GetMenuTemplate(ParentItem).InstantiateIn(templateContainer);
			this.Controls.Add(templateContainer);
		}
	}
}
