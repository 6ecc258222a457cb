/*
 * Base for accordion render controls; it keeps the owning BootstrapAccordion, set once by the
 * constructor, for subclasses to read.
 */
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap.Internal {
	[ToolboxItem(false)]
	public class BootstrapAccordionControlBase : ASPxInternalWebControl {
		protected BootstrapAccordion Accordion { get; private set; }
		public BootstrapAccordionControlBase(BootstrapAccordion accordion)
			: base() {
			this.Accordion = accordion;
		}
	}
}
