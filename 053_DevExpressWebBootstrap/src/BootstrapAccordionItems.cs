/*
 * Narrows the navbar item collection to BootstrapAccordionItem: the indexer and the name and text
 * lookups call the base versions and cast each result, so a null lookup result stays null.
 */
using DevExpress.Web.Internal;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapAccordionItems : NavBarItems {
		public BootstrapAccordionItems(ASPxNavBar navBar)
			: base(navBar) {
		}
		public new BootstrapAccordionItem this[int index]
		{
			get { return (BootstrapAccordionItem)base[index]; }
		}

		public new BootstrapAccordionItem FindByName(string name)
		{
			return (BootstrapAccordionItem)base.FindByName(name);
		}

		public new BootstrapAccordionItem FindByText(string text)
		{
			return (BootstrapAccordionItem)base.FindByText(text);
		}
	}
}
