/*
 * Page control item style retargeted to PreviewPageControlItem, inheriting all its setters from
 * the document viewer base style.
 */
namespace DevExpress.Xpf.Printing.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Printing;
	using DevExpress.Xpf.Printing.PreviewControl;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PreviewPageControlItemStyle : DXC.PageControlItemStyle {
		protected override Type GetTargetType() {
			return typeof(PreviewPageControlItem);
		}
	}
}
