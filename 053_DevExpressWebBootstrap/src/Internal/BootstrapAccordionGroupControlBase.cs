/*
 * Shared base for group-level accordion controls. It stores the group, takes the accordion from
 * the group's NavBar, and renders as a root div.
 */
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapAccordionGroupControlBase : BootstrapAccordionControlBase {
		public BootstrapAccordionGroupControlBase(BootstrapAccordionGroup group)
			: base(group.NavBar as BootstrapAccordion) {
			this.Group = group;
		}
		protected BootstrapAccordionGroup Group { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
	}
}
