/*
 * Reuses the grid header-filter popup settings unchanged; the constructor only forwards the owner.
 */
namespace DevExpress.Web.ASPxTreeList {
	using System.Web.UI;
	public class TreeListHeaderFilterPopupSettings : GridHeaderFilterPopupSettings {
		public TreeListHeaderFilterPopupSettings(IPropertiesOwner treeList)
			: base(treeList) {
		}
	}
}
