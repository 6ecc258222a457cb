/*
 * A layout group view model whose width and height both start as one star unit. The IsItemWidthSet
 * and IsItemHeightSet flags record whether either size was changed later. It finds its dashboard
 * by walking up from the parent view model that is set in the constructor.
 */
using System.Windows;
using DevExpress.Mvvm;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.POCO;
namespace DevExpress.DashboardWpf.Internal {
	public class LayoutGroupViewModel : ViewModelBase, ILayoutItemViewModel {
		public bool IsItemWidthSet { get; set; }
		public bool IsItemHeightSet { get; set; }
		public virtual GridLength ItemWidth { get; set; }
		public virtual GridLength ItemHeight { get; set; }
		public bool ShowCaption { get { return false; } }
		public DashboardViewModelXpf DashboardViewModel { get { return this.GetParentViewModel<DashboardViewModelXpf>(); } }
		public LayoutGroupViewModel(object parent) {
			this.SetParentViewModel(parent);
			ItemWidth = new GridLength(1, GridUnitType.Star);
			ItemHeight = new GridLength(1, GridUnitType.Star);
			// The flags are reset after the initial sizes are assigned, so those first assignments
			// never leave them set.
			IsItemWidthSet = false;
			IsItemHeightSet = false;
		}
		public void OnItemWidthChanged() {
			IsItemWidthSet = true;
		}
		public void OnItemHeightChanged() {
			IsItemHeightSet = true;
		}
	}
}
