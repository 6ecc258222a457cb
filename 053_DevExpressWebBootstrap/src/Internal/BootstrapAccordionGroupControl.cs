/*
 * Renders one accordion group as a div marked as a Bootstrap panel. When the accordion shows group
 * headers, two header controls come first, one built with true and one with false. The group's
 * content control always follows last.
 */
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapAccordionGroupControl : BootstrapAccordionGroupControlBase {
		public BootstrapAccordionGroupControl(BootstrapAccordionGroup group)
			: base(group) {
		}
		protected override void CreateControlHierarchy() {
			if(Accordion.ShowGroupHeaders) {
				this.Controls.Add(new BootstrapAccordionGroupHeaderControl(Group, true));
				this.Controls.Add(new BootstrapAccordionGroupHeaderControl(Group, false));
			}
			this.Controls.Add(new BootstrapAccordionGroupContentControl(Group));
		}
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);
		}
	}
}
