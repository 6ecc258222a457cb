/*
 * Style for SymbologyBase that adds no properties and only reports SymbologyBase as its target
 * type.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	public class SymbologyBaseStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkElementStyle {
		protected override System.Type GetTargetType() { return typeof(SymbologyBase); }
	}
}
