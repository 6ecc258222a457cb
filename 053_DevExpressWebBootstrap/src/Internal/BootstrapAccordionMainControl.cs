/*
 * Renders the accordion's outer element as a nav tag holding one group control per visible group,
 * in visible order. Preparation copies the accordion's attributes and adds its control CSS class
 * and the panel-group marker. It also applies the accordion's client visibility.
 */
using DevExpress.Web.Internal;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapAccordionMainControl : BootstrapAccordionControlBase {
		public BootstrapAccordionMainControl(BootstrapAccordion accordion)
			: base(accordion) {
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override string TagName {
			get { return "nav"; }
		}
		/// <summary>
		/// Unknown makes the control use TagName, so the "nav" name is written, which
		/// HtmlTextWriterTag has no member for.
		/// </summary>
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Unknown; }
		}
		protected override void CreateControlHierarchy() {
			for(int i = 0; i < Accordion.Groups.GetVisibleItemCount(); i++) {
				this.Controls.Add(new BootstrapAccordionGroupControl(Accordion.Groups.GetVisibleItem(i)));
			}
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Accordion, this);
			RenderUtils.AppendDefaultDXClassName(this, Accordion.CssClasses.GetControlCssClassForRender());
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelGroup);
			RenderUtils.SetVisibility(this, Accordion.IsClientVisible(), true);
		}
	}
}
