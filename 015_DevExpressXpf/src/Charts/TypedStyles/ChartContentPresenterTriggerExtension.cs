/*
 * An empty subclass that gives chart content presenters their own trigger extension type, with
 * inherited members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ChartContentPresenterTriggerExtension : ContentPresenterTriggerExtension { }
}
