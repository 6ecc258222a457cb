/*
 * Trigger extension for the obsolete RibbonDocumentPreviewWindow, built on
 * DXWindowTriggerExtension, that adds the window's Model property. Model is read and written
 * through RibbonDocumentPreviewWindow.ModelProperty with that window type as owner.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Obsolete as a warning only, with false as the error flag, and kept out of editor lists and
	/// the property browser.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Obsolete("The RibbonDocumentPreviewWindow is now obsolete. Use the DocumentPreviewWindow class instead and set PreviewControl.CommandBarStyle to CommandBarStyle.Ribbon. More information: https://vendor.example/Support/WhatsNew/DXperience/files/16.1.2.bc.xml#BC3444", false)]
	[Browsable(false)]
	public class RibbonDocumentPreviewWindowTriggerExtension : DXWindowTriggerExtension {
		[DXTypedStyleDescription(typeof(RibbonDocumentPreviewWindow), "Model")]
		public IDocumentPreviewModel Model {
			get { return this.GetValue<IDocumentPreviewModel>(RibbonDocumentPreviewWindow.ModelProperty, typeof(RibbonDocumentPreviewWindow)); }
			set { SetValue(RibbonDocumentPreviewWindow.ModelProperty, value); }
		}
	}
}
