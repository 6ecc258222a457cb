using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.Mvvm.POCO;
using DevExpress.DashboardCommon.Native;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// Placeholder dashboard model whose getters always report that maximizing, printing and
	/// parameters are off, whatever was set through the base setters.
	/// </summary>
	public class NullDashboardViewModel : DashboardViewModelXpf {
		public override bool AllowMaximizeDashboardItems { get { return false; } set { base.AllowMaximizeDashboardItems = value; } }
		public override bool AllowPrintDashboard { get { return false; } set { base.AllowPrintDashboard = value; } }
		public override bool AllowPrintDashboardItems { get { return false; } set { base.AllowPrintDashboardItems = value; } }
		public override bool AllowParameters { get { return false; } }
		/// <summary>
		/// Title and parameters models are created here so bindings have non-null targets even
		/// though no data is ever loaded.
		/// </summary>
		public NullDashboardViewModel(IXPFService service) : base(service, false) {
			Title = ViewModelSource.Create(() => new DashboardTitleViewModelXpf(this, null));
			ParametersViewModel = ViewModelSource.Create(() => new ParametersViewModel(this));
		}
		/// <summary>
		/// Left empty so this model never loads any data.
		/// </summary>
		public override void LoadData() {
		}
	}
}
