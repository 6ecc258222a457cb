/*
 * Typed style for the obsolete DocumentViewer control, built on ControlStyle. It exposes the Model
 * property of type IPreviewModel both as a typed accessor and as a _Source markup extension, each
 * keyed on DocumentViewer.ModelProperty.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.Windows;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// The Obsolete error flag is false, so using this type gives a build warning rather than an
	/// error. The type is also kept out of editor lists and the property browser.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	[Obsolete("The DocumentPreview and corresponding xxxPreviewModel classes and interfaces are now obsolete. Use the DocumentPreviewControl class to display a print preview. More information: https://vendor.example/Support/WhatsNew/DXperience/files/16.1.2.bc.xml#BC3444", false)]
	public class DocumentViewerStyle : ControlStyle {
		[DXTypedStyleDescription(typeof(DocumentViewer), "Model")]
		public IPreviewModel Model {
			get { return this.GetValue<IPreviewModel>(DocumentViewer.ModelProperty, typeof(DocumentViewer)); }
			set { SetValue(DocumentViewer.ModelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DocumentViewer), "Model")]
		public System.Windows.Markup.MarkupExtension Model_Source {
			get { return GetSource_(DocumentViewer.ModelProperty); }
			set { SetSource(DocumentViewer.ModelProperty, value); }
		}
		protected override Type GetTargetType() {
			return typeof(DocumentViewer);
		}
	}
}
