/*
 * Typed style for the obsolete DocumentPreview control that extends DocumentPreviewBaseStyle with
 * the Model property of type IDocumentPreviewModel. Model is offered as a typed accessor over
 * DocumentPreview.ModelProperty and as a _Source accessor that passes a markup extension for that
 * same key to SetSource.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.Windows;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Hidden from editor lists and the property browser. It is marked obsolete as a warning, not
	/// an error, because the second Obsolete argument is false.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	[Obsolete("The DocumentPreview and corresponding xxxPreviewModel classes and interfaces are now obsolete. Use the DocumentPreviewControl class to display a print preview. More information: https://vendor.example/Support/WhatsNew/DXperience/files/16.1.2.bc.xml#BC3444", false)]
	public class DocumentPreviewStyle : DocumentPreviewBaseStyle {
		[DXTypedStyleDescription(typeof(DocumentPreview), "Model")]
		public IDocumentPreviewModel Model {
			get { return this.GetValue<IDocumentPreviewModel>(DocumentPreview.ModelProperty, typeof(DocumentPreview)); }
			set { SetValue(DocumentPreview.ModelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DocumentPreview), "Model")]
		public System.Windows.Markup.MarkupExtension Model_Source {
			get { return GetSource_(DocumentPreview.ModelProperty); }
			set { SetSource(DocumentPreview.ModelProperty, value); }
		}
		protected override Type GetTargetType() {
			return typeof(DocumentPreview);
		}
	}
}
