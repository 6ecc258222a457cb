/*
 * Renders a Bootstrap list box's item template once for each item in an index range, then gives
 * back each item's markup by index. PopulateItemTemplates discards the previous results. It puts
 * the template controls into one hidden-from-view container that it adds to the list box the first
 * time and empties on later calls. GetItemTemplateRenderResult can only find items inside the
 * range most recently populated.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Collections.Generic;
	using System.Linq;
	using System.Web.UI;
	using DevExpress.Web.Internal;
	public class BootstrapListBoxTemplatesClientRenderHelper {
		protected BootstrapListBox ListBox { get; private set; }
		protected TemplatesContainer ItemTemplatesContainer { get; private set; }
		protected Dictionary<int, Control> ItemTemplates { get; private set; }
		public BootstrapListBoxTemplatesClientRenderHelper(BootstrapListBox listBox) {
			ListBox = listBox;
			ItemTemplates = new Dictionary<int, Control>();
		}
		public void PopulateItemTemplates(int firstItemIndex, int lastItemIndex) {
			ItemTemplates.Clear();
			if(ItemTemplatesContainer == null) {
				ItemTemplatesContainer = new TemplatesContainer(true);
				ListBox.Controls.Add(ItemTemplatesContainer);
			} else {
				ItemTemplatesContainer.Controls.Clear();
			}
			ITemplate template = ListBox.Properties.GetItemTemplate();
			// Both ends are inclusive: a range of 2 to 4 instantiates three templates.
			for(int i = firstItemIndex; i <= lastItemIndex; i++) {
				BootstrapListEditItem item = ListBox.Items[i];
				// Keys are item.Index values, so an index repeated in the range would make
				// Dictionary.Add throw.
				ItemTemplates.Add(item.Index, GetTemplateControl(template, item));
			}
		}
		public string GetItemTemplateRenderResult(BootstrapListEditItem item) {
			// Throws KeyNotFoundException for an item outside the last populated range.
			return RenderUtils.GetRenderResult(ItemTemplates[item.Index]);
		}
		protected Control GetTemplateControl(ITemplate template, BootstrapListEditItem item) {
			ListEditItemTemplateContainer cont = new ListEditItemTemplateContainer(item);
			template.InstantiateIn(cont);
			cont.AddToHierarchy(ItemTemplatesContainer, "ITC" + item.Index);
			cont.DataBind();
			// Takes the container's last child as the item's control, so the controls must be
			// created one at a time in this order.
			return ItemTemplatesContainer.Controls[ItemTemplatesContainer.Controls.Count - 1];
		}
	}
}
