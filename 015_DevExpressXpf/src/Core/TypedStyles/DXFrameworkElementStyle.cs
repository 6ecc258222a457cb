/*
 * Style base for DXFrameworkElement that only overrides GetTargetType; SymbologyBaseStyle derives
 * from it and overrides the target type again.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
	using System.Windows;
	using System.Windows.Media.Animation;
	using System.Windows.Controls;
	using System.Windows.Markup;
	public class DXFrameworkElementStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override System.Type GetTargetType() { return typeof(DXFrameworkElement); }
	}
}
