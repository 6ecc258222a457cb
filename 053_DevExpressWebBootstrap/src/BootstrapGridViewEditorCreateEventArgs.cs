/*
 * Editor-creation event arguments for the Bootstrap grid: the constructor hands every value to the
 * base class, and Column returns the base column cast back to BootstrapGridViewDataColumn.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewEditorCreateEventArgs : ASPxGridViewEditorCreateEventArgs {
		public BootstrapGridViewEditorCreateEventArgs(BootstrapGridViewDataColumn column, int visibleIndex, EditPropertiesBase editorProperties, object keyValue, object value) : base(column, visibleIndex, editorProperties, keyValue, value) {
		}
		public new BootstrapGridViewDataColumn Column { get { return (BootstrapGridViewDataColumn)base.Column; } }
	}
}
