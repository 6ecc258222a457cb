/*
 * Renders an item's template inside a div that is marked as a Bootstrap button element.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapToolbarItemTemplate : BootstrapToolbarItemControlBase {
		public BootstrapToolbarItemTemplate(BootstrapToolbarItem parentItem)
			: base(parentItem) {
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void CreateControlHierarchy() {
			// This replaces the base hierarchy. The toolbar's template for the item is
			// instantiated into a new item container, which is added under TemplateParent with the
			// toolbar's container ID. The step is skipped when no container is created.
			TemplateContainerBase templateContainer = CreateTemplateContainer();
			if(templateContainer != null) {
				Template.InstantiateIn(templateContainer);
				templateContainer.AddToHierarchy(TemplateParent, TemplateContainerID);
			}
		}
		protected override void PrepareItemControl() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Button);
		}
	}
}
