/*
 * Provides the editor cell used for inline row editing. It forwards both border-removal flags to
 * the base and reports Inline as its editor mode.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Web.Internal;
using DevExpress.Web.Private;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridViewTableInlineEditorCell : BSGridViewTableEditorCellBase {
		public BSGridViewTableInlineEditorCell(GridViewRenderHelper renderHelper, GridViewDataColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder)
			: base(renderHelper, column, visibleIndex, removeLeftBorder, removeRightBorder) {
		}

		protected override EditorInplaceMode GetEditMode() {
			return EditorInplaceMode.Inline;
		}
		/// <summary>
		/// The alignment is set before the base preparation runs, so that step already sees the
		/// column's default display control alignment.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			HorizontalAlign = RenderHelper.GetColumnDisplayControlDefaultAlignment(Column);
			base.PrepareControlHierarchy();
		}
	}
}
