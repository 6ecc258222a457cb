/*
 * Reuses the grid customization-window popup settings unchanged, passing the owner to the base.
 */
namespace DevExpress.Web.ASPxTreeList {
	public class TreeListCustomizationWindowPopupSettings : GridCustomizationWindowPopupSettings {
		public TreeListCustomizationWindowPopupSettings(IPropertiesOwner treeList) : base(treeList) { }
	}
}
