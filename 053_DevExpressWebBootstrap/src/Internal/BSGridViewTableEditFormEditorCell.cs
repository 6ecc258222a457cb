/*
 * Provides the editor cell used inside the grid view's edit form. It passes false for both boolean
 * flags that precede hasTopCaption, forwards hasTopCaption, and reports EditForm as its editor
 * mode.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridViewTableEditFormEditorCell : BSGridViewTableEditorCellBase {
		public BSGridViewTableEditFormEditorCell(GridViewRenderHelper renderHelper, GridViewDataColumn column, int visibleIndex, bool hasTopCaption)
			: base(renderHelper, column, visibleIndex, false, false, hasTopCaption) {
		}

		protected override EditorInplaceMode GetEditMode() {
			return EditorInplaceMode.EditForm;
		}
	}
}
