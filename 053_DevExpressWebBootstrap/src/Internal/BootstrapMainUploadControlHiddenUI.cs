/*
 * Renders the upload control with its UI hidden: a drop-zone div, a 1×1 main div holding one file
 * input, and an upload iframe outside design mode.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Web.Internal;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapMainUploadControlHiddenUI : BootstrapMainUploadControlBase {
		public BootstrapMainUploadControlHiddenUI(BootstrapUploadControl upload) : base(upload) { }
		public static void SetShowUIMode(ASPxUploadControl upload, bool showUI) {
			upload.ShowUI = showUI;
		}
		protected WebControl MainDiv { get; set; }
		protected BSInputFileInfo InputFileInfo { get; set; }
		/// <summary>
		/// Order matters here. CreateInputFile puts the input inside MainDiv, so CreateMainDiv must
		/// run first.
		/// </summary>
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			CreateInlineDropZoneDiv();
			CreateMainDiv();
			CreateInputFile();
			if (!Upload.DesignMode)
				CreateUploadIframe();
		}
		protected void CreateMainDiv() {
			MainDiv = RenderUtils.CreateDiv();
			Controls.Add(MainDiv);
		}
		protected void CreateInputFile() {
			InputFileInfo = CreateInputFileInfo(0);
		}
		protected BSInputFileInfo CreateInputFileInfo(int index) {
			var info = new BSInputFileInfo();
			CreateInput(info, MainDiv, index);
			return info;
		}
		/// <summary>
		/// Prepare steps use the controls from CreateControlHierarchy. The drop zone is prepared
		/// only if it was created.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			PrepareMainDiv();
			PrepareInputFiles();
			if (InlineDropZoneDiv != null)
				PrepareInlineDropZoneDiv();
		}
		/// <summary>
		/// The upload's attributes and the hidden class go on the 1×1 div. TabIndex 0 keeps this
		/// div in the tab order.
		/// </summary>
		protected void PrepareMainDiv() {
			DevExpress.Web.Internal.RenderUtils.AssignAttributes(Upload, MainDiv);
			DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(MainDiv, BootstrapUploadControlCssClasses.HiddenSystemCssClass);
			MainDiv.Width = 1;
			MainDiv.Height = 1;
			MainDiv.TabIndex = 0;
		}
		protected void PrepareInputFiles() {
			PrepareInputFile(InputFileInfo, 0);
		}
		/// <summary>
		/// Takes the file input out of keyboard tab order, so focus lands on the main div instead.
		/// </summary>
		protected override void SetInputTabIndex(BSInputFileInfo info) {
			info.InputControl.TabIndex = -1;
		}
	}
}
