/*
 * Trigger extension for SelectionCanvas, built on ControlTriggerExtension, that adds
 * SelectionRectangle. It reads and writes through SelectionCanvas.SelectionRectangleProperty with
 * SelectionCanvas as owner type, and offers no _Source form.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class SelectionCanvasTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(SelectionCanvas), "SelectionRectangle")]
		public SelectionRectangle SelectionRectangle {
			get { return this.GetValue<SelectionRectangle>(SelectionCanvas.SelectionRectangleProperty, typeof(SelectionCanvas)); }
			set { SetValue(SelectionCanvas.SelectionRectangleProperty, value); }
		}
	}
}
