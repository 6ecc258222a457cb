/*
 * Typed style for the obsolete RibbonDocumentPreview. It shares DocumentPreviewBaseStyle with
 * DocumentPreviewStyle and adds the same Model property of type IDocumentPreviewModel, but keyed
 * on RibbonDocumentPreview.ModelProperty. Model comes as a typed accessor and as a _Source
 * accessor that passes a markup extension for that key to SetSource.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.Windows;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Obsolete only as a warning, since the error flag is false, and hidden from editors and the
	/// property browser.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Obsolete("The RibbonDocumentPreview and corresponding xxxPreviewModel classes and interfaces are now obsolete. Use the DocumentPreviewControl class to display a print preview. More information: https://vendor.example/Support/WhatsNew/DXperience/files/16.1.2.bc.xml#BC3444", false)]
	[Browsable(false)]
	public class RibbonDocumentPreviewStyle : DocumentPreviewBaseStyle {
		[DXTypedStyleDescription(typeof(RibbonDocumentPreview), "Model")]
		public IDocumentPreviewModel Model {
			get { return this.GetValue<IDocumentPreviewModel>(RibbonDocumentPreview.ModelProperty, typeof(RibbonDocumentPreview)); }
			set { SetValue(RibbonDocumentPreview.ModelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RibbonDocumentPreview), "Model")]
		public System.Windows.Markup.MarkupExtension Model_Source {
			get { return GetSource_(RibbonDocumentPreview.ModelProperty); }
			set { SetSource(RibbonDocumentPreview.ModelProperty, value); }
		}
		protected override Type GetTargetType() {
			return typeof(RibbonDocumentPreview);
		}
	}
}
