/*
 * Trigger extension for PointsContainerPresenter, derived from ControlTriggerExtension. It adds a
 * typed ItemsSource property that reads and writes PointsContainerPresenter.ItemsSourceProperty,
 * with PointsContainerPresenter as owner type.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Collections;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class PointsContainerPresenterTriggerExtension : ControlTriggerExtension {
		[Category("Data")]
		[DXTypedStyleDescription(typeof(PointsContainerPresenter), "ItemsSource")]
		public IEnumerable ItemsSource {
			get { return GetValue<IEnumerable>(PointsContainerPresenter.ItemsSourceProperty, typeof(PointsContainerPresenter)); }
			set { SetValue(PointsContainerPresenter.ItemsSourceProperty, value); }
		}
	}
}
