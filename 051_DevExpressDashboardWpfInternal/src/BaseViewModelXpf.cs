/*
 * Abstract base for WPF dashboard view models that supplies export hooks. Each subclass must
 * report an export size; the title, PDF and Excel property lists default to null and ExportTo does
 * nothing until overridden. XpfDataService reaches the data service through the IDashboardService
 * registered with the view model.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.Mvvm;
using DevExpress.Mvvm.POCO;
using System.Windows;
using DevExpress.Mvvm.UI;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Printing;
using DevExpress.Utils;
using DevExpress.Xpf.PropertyGrid;

namespace DevExpress.DashboardWpf.Internal {
    public abstract class BaseViewModelXpf : ViewModelBase {
        public abstract Size GetExportSize();
        public virtual IDispatcherService DispatcherService { get { return null; } }
        public IXPFService XpfDataService { get { return DashboardService.DataService; } }
        /// <summary>
        /// Looked up again on every access, so the service must be registered before XpfDataService
        /// is read.
        /// </summary>
        IDashboardService DashboardService { get { return this.GetRequiredService<IDashboardService>(); } }
        public virtual string ExportTitle { get { return null; } }
        public virtual IList<string> GetPdfProperties() {
            return null;
        }
        public virtual IList<string> GetImageProperties() {
            // Unlike the PDF and Excel lists, image export offers the shared
            // ImagePropertiesContainer option list by default.
            return ImagePropertiesContainer.ExportToImageDataOptions;
        }
        public virtual IList<string> GetExcelProperties() {
            return null;
        }
        public virtual void ExportTo(DashboardExportFormat dashboardExportFormat, string fileName, IDashboardExportOptions options, string caption, Size size) {
        }
    }
}
