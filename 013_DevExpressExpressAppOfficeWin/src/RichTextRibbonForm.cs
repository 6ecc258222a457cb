/*
 * A standalone ribbon window that shows a RichEditControl in print layout for document preview,
 * with the full RichEdit ribbon and a status bar. The constructor creates the editor before the
 * ribbon because the ribbon is generated from that control. It then sets the size, the icon and a
 * localized caption.
 */
namespace DevExpress.ExpressApp.Office.Win {
	using DevExpress.Utils;
	using DevExpress.ExpressApp.Office;
	using DevExpress.ExpressApp.Utils;
	using DevExpress.XtraBars;
	using DevExpress.XtraBars.Ribbon;
	using DevExpress.XtraRichEdit;
	using DevExpress.XtraRichEdit.UI;
	using System.Drawing;
	using System.Linq;
	using System.Windows.Forms;
	
	public class RichTextRibbonForm : RibbonForm {
		public RichEditControl RichEditControl { get; set; }
		public RibbonControl RibbonControl { get; set; }
		public RichTextRibbonForm() {
			RichEditControl = CreateRichEditControlCore();
			RibbonControl = CreateRibbonCore();
			Ribbon = RibbonControl;
			Controls.Add(RichEditControl);
			Controls.Add(RibbonControl);
			Controls.Add(new RibbonStatusBar(Ribbon));
			SVGIconsRemover.AttachRemover(RichEditControl);
			Size = new System.Drawing.Size(1000, 700);
			// The icon is set only when the image loader finds a BO_Document image; otherwise the
			// form keeps its default icon.
			var document = ImageLoader.Instance.GetImageInfo("BO_Document").Image;
			if (document != null) {
				Icon = Icon.FromHandle(new Bitmap(document).GetHicon());
			}
			Text = CaptionHelper.GetLocalizedText("Captions", "DocumentPreview");
		}
		private RichEditControl CreateRichEditControlCore() {
			return new RichEditControl() {
				Dock = DockStyle.Fill,
				ActiveViewType = RichEditViewType.PrintLayout
			};
		}
		private RibbonControl CreateRibbonCore() {
			// Builds every RichEdit toolbar, then trims the result: it hides the application
			// button, removes the new-document command from the File page's common group, and
			// opens on the File page.
			var ribbonControl = SVGIconsRemover.Execute(() => RichEditControl.CreateRibbon(RichEditToolbarType.All));
			ribbonControl.ShowApplicationButton = DefaultBoolean.False;
			var fileRibonPage = ribbonControl.Pages.FirstOrDefault(p => p is FileRibbonPage);
			if (fileRibonPage != null) {
				var commonGroup = fileRibonPage.Groups.FirstOrDefault(p => p is CommonRibbonPageGroup);
				if (commonGroup != null) {
					var createDocumentItem = commonGroup.ItemLinks.FirstOrDefault(p => p.Item is FileNewItem);
					commonGroup.ItemLinks.Remove(createDocumentItem);
				}
			}
			ribbonControl.SelectedPage = fileRibonPage;
			return ribbonControl;
		}
	}
}
