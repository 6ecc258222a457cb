/*
 * Progress bar for one row of the file list. It starts with the upload's ProgressBarSettings,
 * stays hidden on the client, and takes its styles from the upload each time it is prepared.
 */
using System;
using DevExpress.Web.Internal;
using DevExpress.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapUploadFileListProgressBar : BootstrapProgressBarBase {
		const string cssClassName = "dxucFL-Progress";
	  public BootstrapUploadFileListProgressBar(BootstrapUploadControl upload) {
			Upload = upload;
			ClientVisible = false;
			EnableViewState = false;
			DisplayFormatString = upload.ProgressBarSettings.DisplayFormatString;
			DisplayMode = upload.ProgressBarSettings.DisplayMode;
			ShowPosition = upload.ProgressBarSettings.ShowPosition;
		}
		protected BootstrapUploadControl Upload { get; set; }
		protected override ISkinOwner GetParentSkinOwner() {
			return Upload;
		}
		/// <summary>
		/// The styles are reset before copying, so repeated prepares do not merge old style values
		/// with the upload's current ones. ClientVisible is forced false again here because the
		/// constructor's value can change before rendering.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			ControlStyle.Reset();
			IndicatorStyle.Reset();
			ID = Upload.GetFileListProgressDefaultID();
			ControlStyle.CopyFrom(Upload.GetProgressStyle());
			IndicatorStyle.CopyFrom(Upload.GetProgressBarIndicatorStyle());
			ClientVisible = false;
			DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(this, cssClassName);
		}
	}
}
