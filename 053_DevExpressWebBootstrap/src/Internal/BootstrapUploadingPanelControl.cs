using System.Web.UI;
using DevExpress.Web.Internal;
using System.Web.UI.WebControls;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Builds the uploading panel: the main progress bar with an ID from the upload, and a cancel
	/// link button only when ShowCancelButton is true.
	/// </summary>
	public class BootstrapUploadingPanelControl : ASPxInternalWebControl {
		public BootstrapUploadingPanelControl(BootstrapUploadControl upload) {
			Upload = upload;
		}
		protected BootstrapUploadProgressBar ProgressBar { get; set; }
		public BootstrapUploadControl Upload { get; set; }
		/// <summary>
		/// Drops the progress bar reference so the next CreateControlHierarchy builds a fresh one.
		/// </summary>
		protected override void ClearControlFields() {
			base.ClearControlFields();
			ProgressBar = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			CreateProgressRow();
			if(Upload.ShowCancelButton)
				CreateCancelButton();
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			PrepareProgressRow();
		}
		protected void CreateProgressRow() {
			ProgressBar = new BootstrapUploadProgressBar(Upload);
			ProgressBar.ID = Upload.GetProgressBarControlID();
			Controls.Add(ProgressBar);
		}
		/// <summary>
		/// The link holds the HTML-encoded cancel text as a literal. Its ID comes from the cancel
		/// button settings' suffix and is set after the control is added to Controls.
		/// </summary>
		protected void CreateCancelButton() {
			var cancelButton = BootstrapRenderUtils.CreateLinkButtonControl();
			cancelButton.Controls.Add(RenderUtils.CreateLiteralControl(Upload.HtmlEncode(Upload.CancelButton.Text)));
			Controls.Add(cancelButton);
			cancelButton.ID = Upload.CancelButton.GetButtonIDSuffix();
		}
		protected void PrepareProgressRow() { }
	}	
}
