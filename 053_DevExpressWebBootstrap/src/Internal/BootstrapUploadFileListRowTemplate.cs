/*
 * Builds one file-list row as an li element: a file-name container, a progress bar container and a
 * remove button. The row is rendered hidden with a fixed ID from the upload, which marks it as a
 * row template.
 */
using DevExpress.Utils;
using DevExpress.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapUploadFileListRowTemplate : ASPxInternalWebControl {
		protected WebControl RemoveButton { get; set; }
		protected WebControl FileNameContainerDiv { get; set; }
		protected WebControl ProgressBarDiv { get; set; }
		protected BootstrapUploadControl Upload { get; set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Li; }
		}
		public BootstrapUploadFileListRowTemplate(BootstrapUploadControl upload) {
			Upload = upload;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			FileNameContainerDiv = DevExpress.Web.Internal.RenderUtils.CreateDiv();
			FileNameContainerDiv.Controls.Add(CreateFileNameDiv());
			Controls.Add(FileNameContainerDiv);
			ProgressBarDiv = DevExpress.Web.Internal.RenderUtils.CreateDiv();
			ProgressBarDiv.Controls.Add(CreateProgressBar());
			Controls.Add(ProgressBarDiv);
			// The button caption is HTML-encoded through the upload before it is rendered.
			RemoveButton = new BootstrapUploadControlButtonControl(Upload, Upload.RemoveButton, "RemoveButton", Upload.HtmlEncode(Upload.RemoveButton.Text));
			Controls.Add(RemoveButton);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Called with visible set to false, so the template row is rendered hidden.
			DevExpress.Web.Internal.RenderUtils.SetVisibility(this, false, true);
			ID = Upload.GetFileListRowTemplateID();
			DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(FileNameContainerDiv, Upload.CssClasses.GetFileNameCssClass());
			// Assigning CssClass replaces any classes already set, unlike the Append calls around
			// it. The literal matches ProgressBarDivSystemCssClass.
			ProgressBarDiv.CssClass = "dxbs-bar-div";
			DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(RemoveButton, Upload.CssClasses.GetRemoveButtonCssClass());
		}
		/// <summary>
		/// The object initializer runs after the constructor, so DisplayMode Position and
		/// ShowPosition false replace the values copied from ProgressBarSettings.
		/// </summary>
		protected BootstrapUploadFileListProgressBar CreateProgressBar() {
			return new BootstrapUploadFileListProgressBar(Upload) { 
				DisplayMode = ProgressBarDisplayMode.Position, 
				ShowPosition = false
			};
		}
		protected WebControl CreateFileNameDiv() {
			// The label takes a copy of the upload's file-list item style.
			UploadControlFileListItemStyle fileNameStyle = Upload.CreateFileListItemStyle();
			var fileNameDiv = DevExpress.Web.Internal.RenderUtils.CreateDiv();
			var fileNameLabel = DevExpress.Web.Internal.RenderUtils.CreateLabel();
			fileNameLabel.ControlStyle.CopyFrom(fileNameStyle);
			fileNameDiv.Controls.Add(fileNameLabel);
			return fileNameDiv;
		}
	}
}
