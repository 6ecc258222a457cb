/*
 * Search panel settings for the tree list, built on the grid search panel settings. ColumnNames
 * and SearchInPreview are redeclared with new only to attach tree-list attributes; both read and
 * write the base properties and hold no state here.
 */
namespace DevExpress.Web.ASPxTreeList {
	using System.ComponentModel;
	using System.Web.UI;
	public class TreeListSettingsSearchPanel : ASPxGridSearchPanelSettings {
		public TreeListSettingsSearchPanel(IPropertiesOwner treeList)
			: base(treeList) {
		}
		[
		NotifyParentProperty(true),
		DefaultValue("*"),
		Description("Specifies the columns to which the search panel filter should be applied."),
		Localizable(false)]
		public new string ColumnNames {
			get { return base.ColumnNames; }
			set { base.ColumnNames = value; }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(true),
		Description("Specifies whether the search panel can be used to search text in the preview.")]
		public new bool SearchInPreview {
			get { return base.SearchInPreview; }
			set { base.SearchInPreview = value; }
		}
	}
}
