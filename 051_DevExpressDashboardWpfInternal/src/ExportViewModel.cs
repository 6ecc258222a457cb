/*
 * Drives the export options panel. ShowOptions builds the container that matches ExportFormat as a
 * POCO view model, copies its caption and shows the panel. Apply exports and then hides the panel,
 * and Reset and CanReset pass straight through to the current container.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.Mvvm;
using DevExpress.Mvvm.POCO;

namespace DevExpress.DashboardWpf.Internal {
	public class ExportViewModel : ViewModelBase {
		public virtual bool IsExportOptionsVisible { get; set; }
		public virtual IExportOptionsContainer Properties { get; set; }
		public virtual BaseViewModelXpf ElementModel { get; set; }
		public virtual DashboardExportFormat ExportFormat { get; set; }
		public virtual string Caption { get; set; }
		public DashboardViewModelXpf DashboardViewModel { get; private set; }
		public ExportViewModel(DashboardViewModelXpf dashboardViewModel) {
			DashboardViewModel = dashboardViewModel;
		}
		/// <summary>
		/// A format other than Pdf, Image or Xls leaves Properties unchanged, so whatever container
		/// was there before is kept. If Properties is still null, reading its Caption throws.
		/// </summary>
		public void ShowOptions() {
			switch(ExportFormat) {
				case (DashboardExportFormat.Pdf):
					Properties = ViewModelSource.Create(() => { return new PdfPropertiesContainer(this); });
					break;
				case (DashboardExportFormat.Image):
					Properties = ViewModelSource.Create(() => { return new ImagePropertiesContainer(this); });
					break;
				case (DashboardExportFormat.Xls):
					Properties = ViewModelSource.Create(() => { return new ExcelPropertiesContainer(this); });
					break;
			}
			Caption = Properties.Caption;
			IsExportOptionsVisible = true;
		}
		public virtual void Apply() {
			Properties.Export();
			Cancel();
		}
		public virtual void Reset() {
			Properties.Reset();
		}
		public virtual void Cancel() {
			IsExportOptionsVisible = false;
		}
		public virtual bool CanReset() {
			return Properties.CanReset();
		}
	}
}
