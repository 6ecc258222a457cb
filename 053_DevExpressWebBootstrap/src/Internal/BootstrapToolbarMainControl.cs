/*
 * Renders a toolbar's root item as a div with the button-toolbar role, splitting its visible child
 * items into consecutive button groups. The toolbar's attributes, CSS classes, client visibility
 * and, in accessibility-compliant mode, a toolbar role are copied onto that div.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Linq;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap;
	using DevExpress.Web.Internal;

	public class BootstrapToolbarMainControl : BootstrapToolbarControlBase {
		public BootstrapToolbarMainControl(BootstrapToolbarRootItem parentItem)
			: base(parentItem) { }
		protected override void CreateControlHierarchy() {
			var items = ParentItem.Items.Where(i => i.Visible).Select(i => (BootstrapToolbarItem)i);
			while(items.Any()) {
				// The first remaining item always starts a group, and the group runs until the
				// next item with BeginGroup set. A vertical toolbar ignores BeginGroup and puts
				// every item in one group. For visible items A, B (BeginGroup), C, the horizontal
				// result is [A] and [B, C].
				var e = items.TakeWhile((i, index) => index == 0 || !i.BeginGroup || Toolbar.Orientation == Orientation.Vertical);
				Controls.Add(new BootstrapToolbarButtonGroup(ParentItem, e));
				// Skipping by the group's count moves past the items just grouped; because the
				// group always holds at least one item, the loop ends.
				items = items.Skip(e.Count());
			}
			if(DesignMode)
				Controls.Add(RenderUtils.CreateClearElement());
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Toolbar, this);
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.ButtonToolbar);
			RenderUtils.AppendDefaultDXClassName(this, Toolbar.CssClasses.GetControlCssClassForRender());
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-toolbar");
			RenderUtils.SetVisibility(this, Toolbar.IsClientVisible(), true);
			if(Toolbar.IsAccessibilityCompliantRender())
				RenderUtils.SetStringAttribute(this, "role", "toolbar");
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
	}
}
