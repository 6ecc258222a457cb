/*
 * Style and trigger wrappers for BestFitDecorator on the WPF Decorator wrappers; only the target
 * type changes.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class BestFitDecoratorStyle : DecoratorStyle {
		protected override System.Type GetTargetType() { return typeof(BestFitDecorator); }
	}
	public class BestFitDecoratorTriggerExtension : DecoratorTriggerExtension {
	}
}
