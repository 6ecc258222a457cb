/*
 * Exposes BarCodePainter's BarCodeData and Symbology dependency properties as typed style
 * properties. Each one is paired with a _Source member that takes a MarkupExtension instead of a
 * literal value for the same dependency property.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.Internal.TypedStyles {
	public class BarCodePainterStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Reports BarCodePainter as the type this style targets, matching the owner type each
		/// getter below passes to GetValue.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BarCodePainter); }
		[DXTypedStyleDescription(typeof(BarCodePainter), "BarCodeData")]
		public DevExpress.Xpf.Controls.IFullBarCodeData BarCodeData { get { return GetValue<DevExpress.Xpf.Controls.IFullBarCodeData>(BarCodePainter.BarCodeDataProperty, typeof(BarCodePainter)); } set { SetValue(BarCodePainter.BarCodeDataProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodePainter), "BarCodeData")]
		public MarkupExtension BarCodeData_Source { get { return GetSource_(BarCodePainter.BarCodeDataProperty); } set { SetSource(BarCodePainter.BarCodeDataProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodePainter), "Symbology")]
		public DevExpress.Xpf.Controls.SymbologyBase Symbology { get { return GetValue<DevExpress.Xpf.Controls.SymbologyBase>(BarCodePainter.SymbologyProperty, typeof(BarCodePainter)); } set { SetValue(BarCodePainter.SymbologyProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodePainter), "Symbology")]
		public MarkupExtension Symbology_Source { get { return GetSource_(BarCodePainter.SymbologyProperty); } set { SetSource(BarCodePainter.SymbologyProperty, value); } }
	}
}
