// Stand-in for the dashboard engine's PDF and image export options that the WPF dashboard fragment 051 edits (written from its callers).
using DevExpress.Utils;

namespace DevExpress.DashboardCommon {
    public enum ChartExportSizeMode { None, Stretch, Zoom }
    /// <summary>Where the dashboard state (filters, parameters) is printed: below the content or on a page of its own.</summary>
    public enum DashboardStateExportPosition { Below, SeparatePage }
    public enum DashboardExportDocumentScaleMode { None, UseScaleFactor, AutoFitToPagesWidth }
    public enum DashboardExportPageLayout { Portrait, Landscape }
    public enum DashboardExportImageFormat { Png, Gif, Jpg }
    public partial class DashboardPdfExportOptions {
        /// <summary>The title is printed unless this is False.</summary>
        public DefaultBoolean ShowTitle { get; set; } = DefaultBoolean.Default;
        public bool ExportFilters { get; set; }
        public bool ExportParameters { get; set; }
        public DashboardStateExportPosition DashboardStatePosition { get; set; }
        public ChartExportSizeMode ChartSizeMode { get; set; } = ChartExportSizeMode.Zoom;
        public bool ChartAutomaticPageLayout { get; set; } = true;
        public bool DashboardAutomaticPageLayout { get; set; } = true;
        public DashboardExportPageLayout PageLayout { get; set; }
        public System.Drawing.Printing.PaperKind PaperKind { get; set; } = System.Drawing.Printing.PaperKind.Letter;
        public DashboardExportDocumentScaleMode DocumentScaleMode { get; set; }
        public float ScaleFactor { get; set; } = 1f;
        public int AutoFitPageCount { get; set; } = 1;
    }
    public partial class DashboardImageExportOptions {
        /// <summary>The title is drawn unless this is False.</summary>
        public DefaultBoolean ShowTitle { get; set; } = DefaultBoolean.Default;
        public DashboardExportImageFormat Format { get; set; }
        /// <summary>Dots per inch.</summary>
        public int Resolution { get; set; } = 96;
        public bool ExportFilters { get; set; }
        public bool ExportParameters { get; set; }
    }
}
