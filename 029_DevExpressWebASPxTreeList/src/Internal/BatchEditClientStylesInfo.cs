/*
 * Supplies the tree list's batch-edit client styles to the shared grid style base class. Each cell
 * and row style getter, the error row control and the owner CSS class are taken from the tree
 * list's render helper. Column-level modified-cell styles are collected by global column index.
 * The base style info is extended with one indent-cell entry per tree line indent type.
 */
using System;
using System.Collections.Generic;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using System.Linq;

namespace DevExpress.Web.ASPxTreeList.Internal {
	public class BatchEditClientStylesInfo : GridClientStylesInfoBase {
		public BatchEditClientStylesInfo(ASPxTreeList treeList) : base(treeList) { }
		protected ASPxTreeList TreeList { get { return (ASPxTreeList)Owner; } }
		protected TreeListRenderHelper RenderHelper { get { return TreeList.RenderHelper; } }
		/// <summary>
		/// Prefix for the indent-cell entries in the style info; the full key is this prefix
		/// followed by the enum value's name, one entry for each indent type.
		/// </summary>
		internal const string IndentCellItemKey = "tlic_";
		protected override WebControl CreateErrorItemControl() {
			// The error row is rendered as a new-item row of the tree list.
			return new TreeListErrorRow(RenderHelper, GridViewRowType.NewItemRow);
		}
		protected override AppearanceStyleBase GetFocusedCellStyle() {
			return RenderHelper.GetFocusedCellStyle();
		}
		protected override AppearanceStyleBase GetBatchEditCellStyle() {
			return RenderHelper.GetBatchEditCellStyle();
		}
		protected override AppearanceStyleBase GetBatchEditModifiedCellStyle() {
			return RenderHelper.GetBatchEditModifiedCellStyle();
		}
		protected override AppearanceStyleBase GetBatchEditMergedModifiedCellStyle() {
			return RenderHelper.GetBatchEditMergedModifiedCellStyle();
		}
		protected override AppearanceStyleBase GetBatchEditDeletedItemStyle() {
			return RenderHelper.GetBatchEditDeletedItemStyle();
		}
		protected override void AppendOwnerControlCssClassName(WebControl control) {
			RenderHelper.AppendGridCssClassName(control);
		}
		/// <summary>
		/// Only edit columns whose BatchEditModifiedCellStyle is not empty are included, so with no
		/// customized columns the dictionary is empty; keys are global column indexes, not
		/// positions among edit columns.
		/// </summary>
		protected override Dictionary<int, AppearanceStyleBase> GetColumnBatchEditModifiedCellStyles() {
			var columns = RenderHelper.EditColumns.Where(c => !c.BatchEditModifiedCellStyle.IsEmpty);
			var dictStyles = columns.ToDictionary(c => TreeList.GetColumnGlobalIndex(c), c => (AppearanceStyleBase)c.BatchEditModifiedCellStyle);
			return dictStyles;
		}
		protected override AppearanceStyleBase MergeStyles(AppearanceStyleBase style1, AppearanceStyleBase style2) {
			return RenderHelper.MergeStyle<AppearanceStyle>(style1, style2);
		}
		protected override void PopulateStyleInfo(Dictionary<string, object> styleInfo) {
			base.PopulateStyleInfo(styleInfo);
			// Runs after the base entries are added, so an indent key equal to a base key would
			// overwrite it.
			foreach(TreeListRowIndentType indentType in Enum.GetValues(typeof(TreeListRowIndentType))) {
				styleInfo[IndentCellItemKey + indentType] = GetStyleInfo(GetIndentStyle(indentType));
			}
		}
		protected AppearanceStyleBase GetIndentStyle(TreeListRowIndentType indentType) {
			// The base CSS class is set first. CopyFrom then copies in the tree line style without
			// the alternate variant, and the base CSS class is combined with its class.
			var style = new AppearanceStyle { CssClass = "dxtl__IM" };
			var treeLineStyle = RenderHelper.GetTreeLineCellStyle(indentType, false);
			style.CopyFrom(treeLineStyle);
			// CssClass is set again because CopyFrom may replace it; for example a tree line class
			// "abc" yields "dxtl__IM abc", and an empty one leaves just "dxtl__IM".
			style.CssClass = string.IsNullOrEmpty(treeLineStyle.CssClass) ? "dxtl__IM" : "dxtl__IM " + treeLineStyle.CssClass;
			return style;
		}
	}
}
