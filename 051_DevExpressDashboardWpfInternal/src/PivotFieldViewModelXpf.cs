using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Xpf.PivotGrid;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One field of the pivot grid: its name, the component name the grid knows it by, the
	/// dimension or measure it shows, its area and whether it is shown.
	/// </summary>
	public class PivotFieldViewModelXpf {
		public string Name { get; set; }
		public string ComponentName { get; set; }
		public PivotColumnViewModel Model { get; set; }
		public FieldArea Area { get; set; }
		public bool IsVisible { get; set; }
	}
}
