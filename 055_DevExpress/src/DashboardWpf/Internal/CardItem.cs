/*
 * A WPF control with no members of its own beyond overriding its default style key when the type
 * loads.
 */
using System.Windows.Controls;
using DevExpress.Mvvm.UI.Native;
namespace DevExpress.DashboardWpf.Internal {
	public class CardItem : Control {
		static CardItem() {
			DependencyPropertyRegistrator<CardItem>.New()
				.OverrideDefaultStyleKey();
		}
	}
}
