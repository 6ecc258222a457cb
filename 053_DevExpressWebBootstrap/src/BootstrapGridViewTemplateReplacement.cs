/*
 * Placeholder control for Bootstrap grid edit-form templates. It supplies Bootstrap-specific error
 * texts and overrides that build the editors table and the update and cancel buttons from
 * Bootstrap grid components.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Utils;

namespace DevExpress.Web.Bootstrap {
	[DXWebToolboxItem(true), ToolboxTabName("DX.18.1: Bootstrap Controls")]
	public class BootstrapGridViewTemplateReplacement : ASPxGridViewTemplateReplacement {
		protected override string OutOfTemplateExceptionMessage { get { return "A control of type 'BootstrapGridViewTemplateReplacement' can only be placed inside a BootstrapGridView template."; } }
		protected override string InvalidReplacementTypeExceptionMessage { get { return "A GridViewColumnLayoutItem template can only contain a BootstrapGridViewTemplateReplacement control whose ReplacementType is set to EditFormCellEditor, EditFormUpdateButton or EditFormCancelButton."; } }
		protected override void CreateEditorsTable(bool renderUpdateCancelButtons) {
			// The cast assumes the enclosing container is an edit-form template container; any
			// other container type causes an InvalidCastException.
			GridViewEditFormTemplateContainer container = (GridViewEditFormTemplateContainer)Container;
			// The edit form is built for the row at the container's VisibleIndex, with update and
			// cancel buttons only when the flag is true.
			Controls.Add(new BSGridViewEditForm(container.Grid.RenderHelper, container.VisibleIndex, renderUpdateCancelButtons));
		}
		protected override void CreateUpdateButton() {
			// Both buttons come from the shared command-cell helpers, which receive this control,
			// the grid and PostponeButtonClick unchanged.
			BSGridViewCommandItemsCell.CreateUpdateButton(this, Container.Grid, PostponeButtonClick);
		}
		protected override void CreateCancelButton() {
			BSGridViewCommandItemsCell.CreateCancelButton(this, Container.Grid, PostponeButtonClick);
		}
	}
}
