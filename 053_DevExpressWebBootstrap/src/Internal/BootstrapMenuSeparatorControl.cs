/*
 * Renders a menu separator as an li holding a link with a non-breaking space. Inside drop-down
 * menus the link is hidden and the divider class goes on the li. In the main menu the li and link
 * are marked nav item and nav link, and the disabled-state class goes on the link in modes above
 * Bootstrap3, otherwise on the li. The Separator class is always added, plus a separator role for
 * accessible render.
 */
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapMenuSeparatorControl : BootstrapMenuControlBase {
		public BootstrapMenuSeparatorControl(MenuItem parentItem, MenuItem item)
			: base(parentItem) {
			this.Item = item;
		}
		protected MenuItem Item { get; private set; }
		protected bool IsDropDownMenuSeparator {
			// A separator counts as drop-down unless its parent item is the main menu itself.
			get { return !this.Menu.IsMainMenu(ParentItem); }
		}
		protected string AppearanceCssClass {
			// Drop-down separators use the divider class; main-menu separators use the disabled
			// state class.
			get { return IsDropDownMenuSeparator ? BootstrapRenderUtils.RenderElementCssClasses[BootstrapRenderElement.Divider].ToString()
					: BootstrapRenderUtils.RenderStateCssClasses[BootstrapRenderState.Disabled].ToString(); }
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Li; }
		}
		protected InternalHyperLink LinkControl { get; private set; }
		protected override void ClearControlFields() {
			LinkControl = null;
		}
		protected override void CreateControlHierarchy() {
			LinkControl = RenderUtils.CreateHyperLink(true, true);
			this.Controls.Add(LinkControl);
			LinkControl.Controls.Add(RenderUtils.CreateLiteralControl("&nbsp;"));
		}
		protected override void PrepareControlHierarchy() {
			if(IsDropDownMenuSeparator)
				this.LinkControl.Visible = false;
			else {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavItem);
				BootstrapRenderUtils.SetRenderElement(LinkControl, BootstrapRenderElement.NavLink);
			}
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("Separator"));
			if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3 && !IsDropDownMenuSeparator)
				RenderUtils.AppendDefaultDXClassName(LinkControl, AppearanceCssClass);
			else
				RenderUtils.AppendDefaultDXClassName(this, AppearanceCssClass);
			if(this.Menu.IsAccessibilityCompliantRender())
				RenderUtils.SetStringAttribute(this, "role", "separator");
		}
	}
}
