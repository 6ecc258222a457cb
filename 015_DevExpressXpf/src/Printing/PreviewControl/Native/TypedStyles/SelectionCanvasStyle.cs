/*
 * Typed style for SelectionCanvas, built directly on ControlStyle, that exposes its
 * SelectionRectangle property in two forms. One is a typed value through GetValue and SetValue.
 * The other is a markup extension, passed to SetSource and read back with GetSource_, for the same
 * property key.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class SelectionCanvasStyle : ControlStyle {
		[DXTypedStyleDescription(typeof(SelectionCanvas), "SelectionRectangle")]
		public SelectionRectangle SelectionRectangle {
			get { return this.GetValue<SelectionRectangle>(SelectionCanvas.SelectionRectangleProperty, typeof(SelectionCanvas)); }
			set { SetValue(SelectionCanvas.SelectionRectangleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionCanvas), "SelectionRectangle")]
		public System.Windows.Markup.MarkupExtension SelectionRectangle_Source {
			get { return GetSource_(SelectionCanvas.SelectionRectangleProperty); }
			set { SetSource(SelectionCanvas.SelectionRectangleProperty, value); }
		}
		/// <summary>
		/// Names SelectionCanvas as the type this style applies to.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(SelectionCanvas);
		}
	}
}
