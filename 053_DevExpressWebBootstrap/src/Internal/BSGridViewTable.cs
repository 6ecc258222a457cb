/*
 * Defines the row and cell that show an editing error in the Bootstrap grid view table. The row is
 * created with index -1, holds a single error cell, and marks itself with Bootstrap danger
 * styling. An unstyled cell spans all columns and shows the helper's editing error text. A styled
 * cell only records the span in a data-colSpan attribute.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Web.Internal;
using DevExpress.Web.Private;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridViewTableEditingErrorRow : BSGridViewTableRow {
		private bool isStyledRow;
		public BSGridViewTableEditingErrorRow(BootstrapGridViewRenderHelper renderHelper, bool isStyledRow)
			: this(renderHelper, isStyledRow, false) {
		}
		public BSGridViewTableEditingErrorRow(BootstrapGridViewRenderHelper renderHelper, bool isStyledRow, bool hasGroupFooter)
			: base(renderHelper, -1, hasGroupFooter) {
			this.isStyledRow = isStyledRow;
		}
		protected bool IsStyledRow { get { return isStyledRow; } }
		public override GridViewRowType RowType {
			get { return GridViewRowType.EditingErrorRow; }
		}
		/// <summary>
		/// The fixed ID "DXEditingErrorItem" is used only for an unstyled row when the helper
		/// reports an editing error; every other case keeps the base ID.
		/// </summary>
		protected override string RawID {
			get {
				if(IsStyledRow || !((GridRenderHelper)RenderHelper).HasEditingError) return base.RawID;
				else return "DXEditingErrorItem";
			}
		}
		/// <summary>
		/// The row always gets exactly one content cell, and the cell's styled flag matches the
		/// row's.
		/// </summary>
		protected override void CreateContentCells() {
			Cells.Add(new BSGridViewTableEditingErrorCell(RenderHelper, IsStyledRow));
		}
		protected override TableCell CreateIndentTableCell() {
			return new BSGridViewTableIndentCell(RenderHelper);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Bootstrap modes above Bootstrap4 mark the row through the table danger option; older
			// modes fall back to the danger render state.
			if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap4)
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Table, BootstrapRenderOption.Danger, true);
			else
				BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Danger);
		}
	}
	public class BSGridViewTableEditingErrorCell : BSGridTableCell {
		private bool isStyledCell;
		public BSGridViewTableEditingErrorCell(GridViewRenderHelper renderHelper, bool isStyledCell)
			: base(renderHelper) {
			this.isStyledCell = isStyledCell;
		}
		protected new GridViewRenderHelper RenderHelper { get { return (GridViewRenderHelper)base.RenderHelper; } }
		protected bool IsStyledCell { get { return isStyledCell; } }
		/// <summary>
		/// A styled cell sets neither ColumnSpan nor text. With a span count of 5 it writes
		/// data-colSpan="5", while an unstyled cell gets ColumnSpan 5 and the error text.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(IsStyledCell) {
				RenderUtils.SetStringAttribute(this, "data-colSpan", RenderHelper.ColumnSpanCount.ToString());
			}
			else {
				ColumnSpan = RenderHelper.ColumnSpanCount;
				Text = ((GridRenderHelper)RenderHelper).EditingErrorText;
			}
		}
	}
}
