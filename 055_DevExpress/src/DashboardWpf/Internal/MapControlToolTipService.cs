/*
 * Service on a map control exposing a bindable ToolTip property. When the tooltip is read through
 * the service interface, it first receives the map's data context and is then returned.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Windows;
	using DevExpress.DashboardCommon;
	using DevExpress.Mvvm.Native;
	using DevExpress.Mvvm.UI;
	using DevExpress.Mvvm.UI.Native;
	using DevExpress.Xpf.Map;

	public class MapControlToolTipService : ServiceBase, IMapControlToolTipService {
		public static readonly DependencyProperty ToolTipProperty;

		static MapControlToolTipService() {
			DependencyPropertyRegistrator<MapControlToolTipService>.New()
				.Register(d => d.ToolTip, out ToolTipProperty, default(object));
		}
		public object ToolTip {
			get { return GetValue(ToolTipProperty); }
			set { SetValue(ToolTipProperty, value); }
		}

		MapControl MapControl { get { return AssociatedObject as MapControl; } }

		#region IMapControlToolTipService implementation
		object IMapControlToolTipService.ToolTip {
			get {
				// Only FrameworkElement tooltips get a data context, and other values return
				// unchanged. Reassigning on each read keeps it matching the map's current
				// DataContext.
				ToolTip.With(x => x as FrameworkElement).Do(x => x.DataContext = MapControl.DataContext);
				return ToolTip;
			}
		}
		#endregion
	}
}
