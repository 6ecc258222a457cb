/*
 * Builds a hidden data row that carries the batch-edit new-item style. After the base prepares its
 * controls, the row takes that style and is then made invisible.
 */
using DevExpress.Web;
using DevExpress.Web.Internal;


using RenderUtils = DevExpress.Web.Internal.RenderUtils;

namespace DevExpress.Web.ASPxTreeList.Internal {
	public class TreeListBatchEditEtalonDataRow : TreeListDataRow {
		public TreeListBatchEditEtalonDataRow(TreeListRenderHelper renderHelper)
			: base(renderHelper, -2147483548) {
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderHelper.GetBatchEditNewItemStyle().AssignToControl(this);
			RenderUtils.SetVisibility(this, false, true);
		}
	}
}
