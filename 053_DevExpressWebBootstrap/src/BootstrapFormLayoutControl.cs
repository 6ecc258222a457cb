/*
 * Renders the form layout's markup: a wrapping div holds the element built for the layout's root
 * item, and PrepareControlHierarchy then decorates that div from the owning layout's settings,
 * visibility, width, padding, horizontal type and user CSS classes.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap
{
	public class BootstrapFormLayoutControl : ASPxInternalWebControl
	{
		public BootstrapFormLayoutControl(BootstrapFormLayout layout) {
			Layout = layout;
		}

		public BootstrapFormLayout Layout { get; set; }
		protected WebControl RootItemElement { get; set; }
		protected WebControl MainElement { get; set; }

		/// <summary>
		/// Clears the element references so that a rebuilt hierarchy does not reuse old controls.
		/// </summary>
		protected override void ClearControlFields() {
			RootItemElement = null;
			MainElement = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();

			RootItemElement = BootstrapFormLayoutRenderHelper.CreateLayoutControl(Layout.Root);
			MainElement = RenderUtils.CreateDiv();
			MainElement.Controls.Add(RootItemElement);
			Controls.Add(MainElement);
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Layout, MainElement);
			RenderUtils.SetVisibility(MainElement, Layout.IsClientVisible(), true);
			RenderUtils.AppendDefaultDXClassName(MainElement, "dxbs-fl");
			// In flow render with no width set, the div is stretched to 100% of its container; an
			// explicit Width is left as it is.
			if(Layout.IsFlowRender) {
				if(Layout.Width.IsEmpty) {
					MainElement.Width = Unit.Percentage(100);
				}
			}
			if(Layout.ContainsGroupsWithoutDefaultPaddings()) {
				RenderUtils.AppendDefaultDXClassName(MainElement, "dxflNoDefaultPaddings");
			}
			if(Layout.LayoutType == FormLayoutType.Horizontal) {
				Internal.BootstrapRenderUtils.SetRenderElement(MainElement, Internal.BootstrapRenderElement.FormHorizontal);
			}
			// Classes from CssClasses are appended last, after the built-in class names.
			RenderUtils.AppendDefaultDXClassName(MainElement, Layout.CssClasses.GetControlCssClassForRender());
		}
	}
}
