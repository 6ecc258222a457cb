/*
 * Lets a trigger on BarCodePainter be written with typed BarCodeData and Symbology properties.
 * Each getter reads through GetValue with BarCodePainter as owner type, and each setter forwards
 * to SetValue. There are no _Source members and no target type override here.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.Internal.TypedStyles {
	public class BarCodePainterTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(BarCodePainter), "BarCodeData")]
		public DevExpress.Xpf.Controls.IFullBarCodeData BarCodeData { get { return GetValue<DevExpress.Xpf.Controls.IFullBarCodeData>(BarCodePainter.BarCodeDataProperty, typeof(BarCodePainter)); } set { SetValue(BarCodePainter.BarCodeDataProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodePainter), "Symbology")]
		public DevExpress.Xpf.Controls.SymbologyBase Symbology { get { return GetValue<DevExpress.Xpf.Controls.SymbologyBase>(BarCodePainter.SymbologyProperty, typeof(BarCodePainter)); } set { SetValue(BarCodePainter.SymbologyProperty, value); } }
	}
}
