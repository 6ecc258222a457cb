/*
 * Builds the card view's header area. The header panel is a Bootstrap panel-body div that holds
 * either a user template or one header block per visible data column. A column gets a block only
 * if it can be sorted or has a filter button. Each block is a Bootstrap panel with an inner body
 * div. The card-view header gives the block an ID derived from its column, then fills the body
 * with the column's header template or with default header content. Controls are created in
 * CreateControlHierarchy and only styled in PrepareControlHierarchy, which relies on the body div
 * already existing.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BSCardViewHeaderPanel : BSGridControlBase {
		public BSCardViewHeaderPanel(BootstrapCardViewRenderHelper renderHelper)
			: base(renderHelper) {
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected new BootstrapCardView Grid {
			get { return (BootstrapCardView)base.Grid; }
		}
		protected new BootstrapCardViewRenderHelper RenderHelper {
			get { return (BootstrapCardViewRenderHelper)base.RenderHelper; }
		}
		protected GridColumnHelper ColumnHelper {
			get { return Grid.ColumnHelper; }
		}
		protected override void CreateControlHierarchy() {
			// If a header panel template is added, it replaces all of the per-column headers.
			if (RenderHelper.AddHeaderPanelTemplateControl(this))
				return;
			foreach (CardViewColumn column in ColumnHelper.AllVisibleDataColumns)
				AddColumnHeader(column);
		}
		protected override void PrepareControlHierarchy() {
			this.SetRenderElement(BootstrapRenderElement.PanelBody);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-header-panel");
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("HeaderPanel"));
		}
		void AddColumnHeader(CardViewColumn column) {
			// Columns that allow neither sorting nor a filter button get no header, so the panel
			// can end up with no children.
			if (column.ColumnAdapter.AllowSort || column.ColumnAdapter.HasFilterButton)
				Controls.Add(new BSCardViewHeader(RenderHelper, column));
		}
	}
	public class BSGridBlockHeader : BSGridControlBase {
		public BSGridBlockHeader(GridRenderHelper renderHelper)
			: base(renderHelper) {
		}
		/// <summary>
		/// Assigned only in CreateControlHierarchy. PrepareControlHierarchy dereferences it, so
		/// creation has to run first.
		/// </summary>
		protected WebControl PanelBody { get; private set; }
		protected override void CreateControlHierarchy() {
			PanelBody = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(PanelBody);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			this.SetRenderElement(BootstrapRenderElement.Panel);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-th");
			PanelBody.SetRenderElement(BootstrapRenderElement.PanelBody);
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
	}
	public class BSCardViewHeader : BSGridBlockHeader {
		public BSCardViewHeader(CardViewRenderHelper renderHelper, CardViewColumn column)
			: base(renderHelper) {
			Column = column;
		}
		protected CardViewColumn Column { get; private set; }
		protected new BootstrapCardView Grid {
			get { return (BootstrapCardView)base.Grid; }
		}
		protected new BootstrapCardViewRenderHelper RenderHelper {
			get { return (BootstrapCardViewRenderHelper)base.RenderHelper; }
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			ID = RenderHelper.GenerateHeaderID(Column, DevExpress.Web.Rendering.GridHeaderLocation.Default);
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("Header"));
			// Default header content is added only when no header template was placed into the
			// body div.
			if (!RenderHelper.AddHeaderTemplateControl(Column, PanelBody, DevExpress.Web.Rendering.GridHeaderLocation.Default))
				PanelBody.Controls.Add(new BSCardViewHeaderContent(RenderHelper, Column));
		}
	}
}
