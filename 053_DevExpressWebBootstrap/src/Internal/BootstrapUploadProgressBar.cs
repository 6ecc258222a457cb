/*
 * Main upload progress bar. It takes format, display mode and position visibility from the
 * upload's ProgressBarSettings, and it defers skin lookup to the upload.
 */
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Web.Internal;
using System.Web.UI.WebControls;
using System.ComponentModel; 

namespace DevExpress.Web.Bootstrap.Internal  {
	[ToolboxItem(false)]
	public class BootstrapUploadProgressBar : BootstrapProgressBarBase {
		public BootstrapUploadProgressBar(BootstrapUploadControl upload) {
			Upload = upload;
			EnableViewState = false;
			DisplayFormatString = upload.ProgressBarSettings.DisplayFormatString;
			DisplayMode = upload.ProgressBarSettings.DisplayMode;
			ShowPosition = upload.ProgressBarSettings.ShowPosition;
		}
		protected BootstrapUploadControl Upload { get; set; }
		protected override ISkinOwner GetParentSkinOwner() {
			return Upload;
		}
	}
}
