/*
 * Callback panel for dialogs that maps the dialog interfaces onto itself: callback HTML comes from
 * the inherited GetCallbackResultHtml, and added content goes into its own Controls collection.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	[ToolboxItem(false)]
	public class BootstrapDialogCallbackPanel : BootstrapCallbackPanel, IDialogCallbackPanel, IDialogInnerControl {
		#region IDialogCallbackPanel
		string IDialogCallbackPanel.GetCallbackResultHtml() { return GetCallbackResultHtml();  }
		#region IDialogInnerControl
		void IDialogInnerControl.AddContent(WebControl control) { Controls.Add(control); }
		ASPxWebControl IDialogInnerControl.Control { get { return this; } }
		#endregion
		#endregion
		/// <summary>
		/// Returns true no matter what the base implementation would return.
		/// </summary>
		public override bool IsClientSideAPIEnabled() { return true; }
	}
}
