/*
 * Filter helper for the Bootstrap grid: styles filter editors with the grid's editor CSS classes,
 * labels them for accessibility and creates Bootstrap-typed event arguments.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Data.Filtering;
using DevExpress.Web;
using DevExpress.Web.Localization;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapGridViewFilterHelper : GridViewFilterHelper {
		public BootstrapGridViewFilterHelper(BootstrapGridView grid)
			: base(grid) {
		}
		public new BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		/// <summary>
		/// After base setup, only editors that implement IBootstrapEditorCssClassesOwner get their
		/// CSS classes assigned from the grid's CssClassesEditor.
		/// </summary>
		protected override void SetupFilterEditor(ASPxEditBase editor) {
			base.SetupFilterEditor(editor);
			if(editor is IBootstrapEditorCssClassesOwner)
				((IBootstrapEditorCssClassesOwner)editor).CssClasses.Assign(Grid.CssClassesEditor);
		}
		/// <summary>
		/// Maps the filter condition to a string ID and localizes it. The base then combines that
		/// text with the column header caption, and the result becomes the editor's aria-label
		/// attribute.
		/// </summary>
		protected internal override void SetAccessibilityEditorDescription(AutoFilterCondition condition, ASPxEditBase editor, string columnHeaderCaption) {
			string autoFilterConditionStringID = GridFilterUtils.GetAutoFilterConditionStringID(condition);
			string str = ASPxGridViewLocalizer.GetString(autoFilterConditionStringID);
			string editorDescription = base.GetAccessibilityEditorDescription(str, columnHeaderCaption);
			RenderUtils.SetStringAttribute(editor, "aria-label", editorDescription);
		}
		/// <summary>
		/// Filter editors belong to no data row, so the visible index is -1 and the key is null.
		/// The column must be a BootstrapGridViewDataColumn for the cast to succeed.
		/// </summary>
		protected override ASPxGridEditorCreateEventArgs CreateEditorCreateArgs(IWebGridDataColumnBase column, EditPropertiesBase prop, object value) {
			return new BootstrapGridViewEditorCreateEventArgs((BootstrapGridViewDataColumn)column, -1, prop, null, value);
		}
		protected override ASPxGridEditorEventArgs CreateEditorEventArgs(IWebGridDataColumnBase column, ASPxEditBase editor, object value) {
			return new BootstrapGridViewEditorEventArgs((BootstrapGridViewDataColumn)column, -1, editor, null, value);
		}
		protected override GridAutoFilterEventArgs CreateCriteriaArgs(IWebGridDataColumnBase column, CriteriaOperator criteria, string value, GridViewAutoFilterEventKind kind) {
			return new BootstrapGridViewAutoFilterEventArgs((BootstrapGridViewDataColumn)column, criteria, kind, value);
		}
	}
}
