/*
 * Turns list box items into client-side property dictionaries, adding Bootstrap badge data and
 * item template markup on top of the base serializer. When the list box has an item template,
 * AdjustItemsRange renders the templates for the requested range through the owner's
 * BootstrapListBoxTemplatesClientRenderHelper. Both GetItemTemplateRenderResult overloads later
 * read those results back from that same helper, so they rely on AdjustItemsRange having run first
 * for the same range.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections;
	using System.Collections.Generic;
	using System.Web.UI;
	using DevExpress.Web.Bootstrap.Internal;
	internal class BootstrapListBoxItemsSerializingHelper : ListBoxItemsSerializingHelper {
		public BootstrapListBoxItemsSerializingHelper(ListBoxProperties properties)
			: base(properties) {
		}
		/// <summary>
		/// Casts the template container's required parent to
		/// IBootstrapListBoxTemplatesContainerOwner, so that parent must implement the interface or
		/// the cast throws.
		/// </summary>
		protected BootstrapListBoxTemplatesClientRenderHelper ItemTemplateRenderHelper {
			get { return ((IBootstrapListBoxTemplatesContainerOwner)GetTemplateContainerRequiredParent()).ClientRenderHelper; }
		}
		protected override void AdjustItemsRange(ListEditItemCollection items, ref int beginIndex, ref int endIndex) {
			// The base call runs first because it may change beginIndex and endIndex, and the
			// templates must be rendered for the adjusted range.
			base.AdjustItemsRange(items, ref beginIndex, ref endIndex);
			if(Properties.GetItemTemplate() != null) {
				ItemTemplateRenderHelper.PopulateItemTemplates(beginIndex, endIndex);
			}
		}
		protected override IDictionary GetItemClientProperties(ListEditItem item, bool needSelection, bool isNative, bool hasColumns, bool imageColumnExists,
			bool isItemTextCellPreparedAssigned, bool isAnyColumnHasTemplate, ITemplate itemTemplate, bool isItemRowPreparedAssigned, List<ListBoxColumn> ensuredColumns, Page page) {
			IDictionary dictionary = base.GetItemClientProperties(item, needSelection, isNative, hasColumns, imageColumnExists,
				isItemTextCellPreparedAssigned, isAnyColumnHasTemplate, itemTemplate, isItemRowPreparedAssigned, ensuredColumns, page);
			BootstrapListEditItem bootstrapItem = (BootstrapListEditItem)item;
			BootstrapBadgeProperties badge = bootstrapItem.Badge;
			// An empty badge adds no "badge" entry at all, so the client receives nothing for it.
			if(!badge.IsEmpty()) {
				string badgeCss = badge.CssClass;
				// Only for Bootstrap versions above V3 does a missing CssClass get a default,
				// built by appending the Secondary option suffix to the Badge element class; on V3
				// an empty CssClass stays empty.
				if(string.IsNullOrEmpty(badgeCss) && BootstrapRenderUtils.BootstrapMode > BootstrapVersion.V3) {
					badgeCss = BootstrapRenderUtils.RenderElementCssClasses[BootstrapRenderElement.Badge] + BootstrapRenderUtils.RenderOptionClassSuffixes[BootstrapRenderOption.Secondary];
				}
				dictionary.Add("badge", new { text = badge.GetBadgeText(), icon = badge.IconCssClass, css = badgeCss });
			}
			return dictionary;
		}
		protected override ListEditItem CreateListItem() {
			return new BootstrapListEditItem();
		}
		protected override string GetItemTemplateRenderResult(ListEditItem item) {
			return ItemTemplateRenderHelper.GetItemTemplateRenderResult((BootstrapListEditItem)item);
		}
		/// <summary>
		/// The template argument is ignored, so every item renders with the list box's own item
		/// template from the helper.
		/// </summary>
		protected override string GetItemTemplateRenderResult(ListEditItem item, ITemplate template) {
			return GetItemTemplateRenderResult(item);
		}
	}
}
