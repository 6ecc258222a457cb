/*
 * Edits a dashboard control's PDF export options through a WPF property grid. Initialize copies
 * the options object returned by GetOptions into this container's virtual properties, converting
 * library enums to WPF-side enums and the three-valued ShowTitle to a bool; Assign writes the
 * edited values back into that same object. The string names returned by GetProperties decide
 * which page-layout fields Assign writes, how GetPageLayout reads the automatic flags, and which
 * rules IsReadonly applies. IsReadonly makes some fields read-only based on the values of other
 * fields, such as the title, the scale mode and the include-filters and include-parameters
 * switches.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardExport;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Xpf.PropertyGrid;
using DrawingPrinting = System.Drawing.Printing;
namespace DevExpress.DashboardWpf.Internal {
    /// <summary>
    /// Exposes PDF-specific export settings as grid-editable properties. It holds editor values
    /// only, and changes reach the export options only when Assign runs.
    /// </summary>
    public class PdfPropertiesContainer : ExportPropertiesContainerBase<DashboardPdfExportOptions> {
        /// <summary>
        /// Property-name lists, one per kind of export target. The entries are plain strings, so
        /// each must match a property name of this class exactly, or the name check fails without
        /// any error. The whole-dashboard list uses DashboardPageLayout instead of PageLayout.
        /// </summary>
        public static IList<string> ExportToPdfDashboardOptions = new string[] {
        "DashboardPageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Pivot export is the paged layout plus PivotPrintHeadersOnEveryPage.
        /// </summary>
        public static IList<string> ExportToPdfPivotOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "PivotPrintHeadersOnEveryPage",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Grid export adds two grid settings. GridFitToPageWidth also appears in IsReadonly, where
        /// it can lock DocumentScaleMode.
        /// </summary>
        public static IList<string> ExportToPdfGridOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "GridPrintHeadersOnEveryPage",
        "GridFitToPageWidth",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Cards, gauges and pies each add their own AutoArrangeContent flag. When that name is
        /// present, IsReadonly locks DocumentScaleMode while the flag is true.
        /// </summary>
        public static IList<string> ExportToPdfCardsOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "CardAutoArrangeContent",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        public static IList<string> ExportToPdfGaugesOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "GaugeAutoArrangeContent",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        public static IList<string> ExportToPdfPiesOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "PieAutoArrangeContent",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Chart, range filter, map and treemap exports have their own page layout and size mode.
        /// They have no DocumentScaleMode, ScaleFactor or AutoFitPageCount entries.
        /// </summary>
        public static IList<string> ExportToPdfChartOptions = new string[] {
        "ChartPageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "ChartSizeMode",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        public static IList<string> ExportToPdfRangeFilterOptions = new string[] {
        "RangeFilterPageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "RangeFilterSizeMode",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        public static IList<string> ExportToPdfMapOptions = new string[] {
        "MapPageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "MapSizeMode",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        public static IList<string> ExportToPdfTreemapOptions = new string[] {
        "TreemapPageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "TreemapSizeMode",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Images get only page, paper and title settings, with no filter, parameter or
        /// state-position entries.
        /// </summary>
        public static IList<string> ExportToPdfImageOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title"
        };
        /// <summary>
        /// Bound images get the same scaling and state entries as the paged item types.
        /// </summary>
        public static IList<string> ExportToPdfBoundImageOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "DocumentScaleMode",
        "ScaleFactor",
        "AutoFitPageCount",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };
        /// <summary>
        /// Text boxes keep the filter and state entries but have no scaling entries.
        /// </summary>
        public static IList<string> ExportToPdfTextBoxOptions = new string[] {
        "PageLayout",
        "PaperKind",
        "ShowTitle",
        "Title",
        "ExportFilters",
        "ExportParameters",
        "DashboardStatePosition"
        };

        /// <summary>
        /// The whole-dashboard layout and the four item-specific layouts below share one display
        /// string. In addition to an orientation, each can hold Auto, which Assign turns into the
        /// matching automatic flag.
        /// </summary>
        [NotifyParentProperty(true), PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        public virtual WpfPageLayout DashboardPageLayout { get; set; }

        [NotifyParentProperty(true), PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        public virtual WpfPageLayout ChartPageLayout { get; set; }

        [NotifyParentProperty(true), PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        public virtual WpfPageLayout RangeFilterPageLayout { get; set; }

        [NotifyParentProperty(true), PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        public virtual WpfPageLayout MapPageLayout { get; set; }

        [NotifyParentProperty(true), PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        public virtual WpfPageLayout TreemapPageLayout { get; set; }

        /// <summary>
        /// This is the plain layout used by most item types. Unlike the layouts above, it carries
        /// PageLayoutFilterConverter and no NotifyParentProperty.
        /// </summary>
        [PropertyGridEditor(TemplateKey = "RadioList"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPageLayout, ": ")]
        [TypeConverter(typeof(PageLayoutFilterConverter))]
        public virtual WpfPageLayout PageLayout { get; set; }

        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPaperKind, ": ")]
        public virtual WpfPaperKind PaperKind { get; set; }

        /// <summary>
        /// ShowTitle controls whether Title can be edited, as set in IsReadonly.
        /// </summary>
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardShowTitle, ": ")]
        public virtual bool ShowTitle { get; set; }

        /// <summary>
        /// The chosen mode decides which one of ScaleFactor and AutoFitPageCount is editable; in
        /// any other mode both are read-only.
        /// </summary>
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardDocumentScaleMode, ": ")]
        public virtual WpfExportDocumentScaleMode DocumentScaleMode { get; set; }

        [PropertyGridEditor(TemplateKey = "Numeric"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardScaleFactor, ": ")]
        public virtual float ScaleFactor { get; set; }

        [PropertyGridEditor(TemplateKey = "Numeric"), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardAutoFitPageCount, ": ")]
        public virtual int AutoFitPageCount { get; set; }

        /// <summary>
        /// This display name takes an extra "Include " argument. If either ExportParameters or
        /// ExportFilters is true, DashboardStatePosition stays editable.
        /// </summary>
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportParameters, ": ", "Include ")]
        public virtual bool ExportParameters { get; set; }

        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportFilters, ": ", "Include ")]
        public virtual bool ExportFilters { get; set; }

        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardDashboardStatePosition, ": ")]
        public virtual WpfStateExportPosition DashboardStatePosition { get; set; }

        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPrintHeadersOnEveryPage, ": ")]
        public virtual bool PivotPrintHeadersOnEveryPage { get; set; }

        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardPrintHeadersOnEveryPage, ": ")]
        public virtual bool GridPrintHeadersOnEveryPage { get; set; }
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardFitToPageWidth, ": ")]
        public virtual bool GridFitToPageWidth { get; set; }
        /// <summary>
        /// Only the treemap and map size modes carry ExportSizeModeFilterConverter; the range
        /// filter and chart size modes do not.
        /// </summary>
        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportSizeMode, ": "), PropertyGridEditor(TemplateKey = "RadioList"), TypeConverter(typeof(ExportSizeModeFilterConverter))]
        public virtual WpfExportSizeMode TreemapSizeMode { get; set; }
        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportSizeMode, ": "), PropertyGridEditor(TemplateKey = "RadioList")]
        public virtual WpfExportSizeMode RangeFilterSizeMode { get; set; }
        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportSizeMode, ": "), PropertyGridEditor(TemplateKey = "RadioList"), TypeConverter(typeof(ExportSizeModeFilterConverter))]
        public virtual WpfExportSizeMode MapSizeMode { get; set; }
        [DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardExportSizeMode, ": "), PropertyGridEditor(TemplateKey = "RadioList")]
        public virtual WpfExportSizeMode ChartSizeMode { get; set; }

        /// <summary>
        /// When one of these flags is true and its name is in GetProperties, IsReadonly makes
        /// DocumentScaleMode read-only.
        /// </summary>
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardAutoArrangeContent, ": ")]
        public virtual bool PieAutoArrangeContent { get; set; }
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardAutoArrangeContent, ": ")]
        public virtual bool GaugeAutoArrangeContent { get; set; }
        [NotifyParentProperty(true), DashboardDisplayName(DashboardStringId.PropertyGridEditorDashboardAutoArrangeContent, ": ")]
        public virtual bool CardAutoArrangeContent { get; set; }

        /// <summary>
        /// Builds the caption from the localized export-to-PDF string and Title, joined as
        /// "{action} - {title}".
        /// </summary>
        protected override string Caption { get { return string.Format("{0} - {1}", DashboardLocalizer.GetString(DashboardStringId.ActionExportToPdf), Title); } }
        protected override DashboardExportFormat ExportFormat { get { return DashboardExportFormat.Pdf; } }

        public PdfPropertiesContainer(ExportViewModel model)
            : base(model) {
        }

        /// <summary>
        /// The base initialization runs first, and then every field is loaded from the current
        /// options object.
        /// </summary>
        protected override void Initialize() {
            base.Initialize();
            DashboardPdfExportOptions PdfOptions = GetOptions();
            this.GridFitToPageWidth = PdfOptions.GridFitToPageWidth;
            this.ExportParameters = PdfOptions.ExportParameters;
            this.ExportFilters = PdfOptions.ExportFilters;
            this.TreemapSizeMode = PdfOptions.TreemapSizeMode.ToEnum<TreemapExportSizeMode, WpfExportSizeMode>();
            this.RangeFilterSizeMode = PdfOptions.RangeFilterSizeMode.ToEnum<RangeFilterExportSizeMode, WpfExportSizeMode>();
            this.PivotPrintHeadersOnEveryPage = PdfOptions.PivotPrintHeadersOnEveryPage;
            this.PieAutoArrangeContent = PdfOptions.PieAutoArrangeContent;
            this.MapSizeMode = PdfOptions.MapSizeMode.ToEnum<MapExportSizeMode, WpfExportSizeMode>();
            this.GridPrintHeadersOnEveryPage = PdfOptions.GridPrintHeadersOnEveryPage;
            this.GaugeAutoArrangeContent = PdfOptions.GaugeAutoArrangeContent;
            this.ChartSizeMode = PdfOptions.ChartSizeMode.ToEnum<ChartExportSizeMode, WpfExportSizeMode>();
            this.CardAutoArrangeContent = PdfOptions.CardAutoArrangeContent;
            this.DashboardStatePosition = PdfOptions.DashboardStatePosition.ToEnum<DashboardStateExportPosition, WpfStateExportPosition>();
            // DefaultBoolean also has a Default value, which is not False, so it reads here as
            // true. Assign writes only True or False, so a Default value becomes True once the
            // options are applied.
            this.ShowTitle = PdfOptions.ShowTitle != DevExpress.Utils.DefaultBoolean.False;
            this.AutoFitPageCount = PdfOptions.AutoFitPageCount;
            this.ScaleFactor = PdfOptions.ScaleFactor;
            this.DocumentScaleMode = PdfOptions.DocumentScaleMode.ToEnum<DashboardExportDocumentScaleMode, WpfExportDocumentScaleMode>();
            // Paper kind is read through the GetPaperKind switch, but Assign writes it back with
            // ToEnum.
            this.PaperKind = GetPaperKind(PdfOptions.PaperKind);
            // All six layout properties receive the same result from GetPageLayout. For example,
            // if GetProperties contains "ChartPageLayout" and ChartAutomaticPageLayout is true,
            // then PageLayout and DashboardPageLayout are also set to Auto.
            DashboardPageLayout = GetPageLayout(PdfOptions);
            ChartPageLayout = GetPageLayout(PdfOptions);
            RangeFilterPageLayout = GetPageLayout(PdfOptions);
            MapPageLayout = GetPageLayout(PdfOptions);
            TreemapPageLayout = GetPageLayout(PdfOptions);
            PageLayout = GetPageLayout(PdfOptions);
        }

        /// <summary>
        /// Writes the edited values into the object from GetOptions, which is the control's own
        /// PdfExportOptions. The changes therefore apply to the control directly, with no copy
        /// made.
        /// </summary>
        protected override void Assign() {
            DashboardPdfExportOptions PdfOptions = GetOptions();
            PdfOptions.GridFitToPageWidth = this.GridFitToPageWidth;
            PdfOptions.ExportParameters = this.ExportParameters;
            PdfOptions.ExportFilters = this.ExportFilters;
            PdfOptions.TreemapSizeMode = this.TreemapSizeMode.ToEnum<WpfExportSizeMode, TreemapExportSizeMode>();
            PdfOptions.RangeFilterSizeMode = this.RangeFilterSizeMode.ToEnum<WpfExportSizeMode, RangeFilterExportSizeMode>();
            PdfOptions.PivotPrintHeadersOnEveryPage = this.PivotPrintHeadersOnEveryPage;
            PdfOptions.PieAutoArrangeContent = this.PieAutoArrangeContent;
            PdfOptions.MapSizeMode = this.MapSizeMode.ToEnum<WpfExportSizeMode, MapExportSizeMode>();
            PdfOptions.GridPrintHeadersOnEveryPage = this.GridPrintHeadersOnEveryPage;
            PdfOptions.GaugeAutoArrangeContent = this.GaugeAutoArrangeContent;
            PdfOptions.ChartSizeMode = this.ChartSizeMode.ToEnum<WpfExportSizeMode, ChartExportSizeMode>();
            PdfOptions.CardAutoArrangeContent = this.CardAutoArrangeContent;
            PdfOptions.DashboardStatePosition = this.DashboardStatePosition.ToEnum<WpfStateExportPosition, DashboardStateExportPosition>();
            // Maps the bool back to an explicit True or False, never to Default.
            PdfOptions.ShowTitle = this.ShowTitle ? DevExpress.Utils.DefaultBoolean.True : DevExpress.Utils.DefaultBoolean.False;
            PdfOptions.AutoFitPageCount = this.AutoFitPageCount;
            PdfOptions.ScaleFactor = this.ScaleFactor;
            PdfOptions.DocumentScaleMode = this.DocumentScaleMode.ToEnum<WpfExportDocumentScaleMode, DashboardExportDocumentScaleMode>();
            PdfOptions.PaperKind = this.PaperKind.ToEnum<WpfPaperKind, DrawingPrinting.PaperKind>();
            // PageLayout is written only when its name is listed. Otherwise the stored orientation
            // is left unchanged here, though one of the item-specific blocks below may still set
            // it.
            if (GetProperties().Contains("PageLayout"))
                PdfOptions.PageLayout = this.PageLayout.ToEnum<WpfPageLayout, DashboardExportPageLayout>();
            // Each item-specific layout works the same way. Auto sets the automatic flag and
            // leaves PageLayout as it was. Any other value clears the flag and writes that
            // orientation into the shared PageLayout. For example, if the dashboard layout is
            // Landscape, DashboardAutomaticPageLayout becomes false and PageLayout becomes
            // Landscape.
            if (GetProperties().Contains("DashboardPageLayout")) {
                PdfOptions.DashboardAutomaticPageLayout = DashboardPageLayout == WpfPageLayout.Auto;
                if (!PdfOptions.DashboardAutomaticPageLayout)
                    PdfOptions.PageLayout = this.DashboardPageLayout.ToEnum<WpfPageLayout, DashboardExportPageLayout>();
            }
            // When several layout names are present, the blocks run in the order dashboard, map,
            // chart, range filter, treemap. A later non-Auto block overwrites the PageLayout
            // written by an earlier one.
            if (GetProperties().Contains("MapPageLayout")) {
                PdfOptions.MapAutomaticPageLayout = MapPageLayout == WpfPageLayout.Auto;
                if (!PdfOptions.MapAutomaticPageLayout)
                    PdfOptions.PageLayout = this.MapPageLayout.ToEnum<WpfPageLayout, DashboardExportPageLayout>();
            }
            if (GetProperties().Contains("ChartPageLayout")) {
                PdfOptions.ChartAutomaticPageLayout = this.ChartPageLayout == WpfPageLayout.Auto;
                if (!PdfOptions.ChartAutomaticPageLayout)
                    PdfOptions.PageLayout = this.ChartPageLayout.ToEnum<WpfPageLayout,DashboardExportPageLayout>();
            }
            if (GetProperties().Contains("RangeFilterPageLayout")) {
                PdfOptions.RangeFilterAutomaticPageLayout = RangeFilterPageLayout == WpfPageLayout.Auto;
                if (!PdfOptions.RangeFilterAutomaticPageLayout)
                    PdfOptions.PageLayout = this.RangeFilterPageLayout.ToEnum<WpfPageLayout, DashboardExportPageLayout>();
            }
            if (GetProperties().Contains("TreemapPageLayout")) {
                PdfOptions.TreemapAutomaticPageLayout = TreemapPageLayout == WpfPageLayout.Auto;
                if (!PdfOptions.TreemapAutomaticPageLayout)
                    PdfOptions.PageLayout = this.TreemapPageLayout.ToEnum<WpfPageLayout, DashboardExportPageLayout>();
            }
        }

        /// <summary>
        /// Returns the options object held by the dashboard control, so Initialize and Assign both
        /// work on that one instance.
        /// </summary>
        protected override DashboardPdfExportOptions GetOptions() {
            return DashboardViewModel.DashboardControl.PdfExportOptions;
        }
        /// <summary>
        /// Asks for PDF file filters, passing null for the image and Excel options and the current
        /// PDF options for the PDF slot.
        /// </summary>
        protected override string GetSaveDialogFilters() {
            return FileFiltersBase.GetFileFilters(DashboardExportFormat.Pdf, (DashboardImageExportOptions)null, GetOptions(), (DashboardExcelExportOptions)null);
        }
        /// <summary>
        /// The property list comes from the element model. Assign, IsReadonly and GetPageLayout
        /// call this method again for each name check rather than caching the result.
        /// </summary>
        protected override IList<string> GetProperties() {
            return ElementModel.GetPdfProperties();
        }
        /// <summary>
        /// Returns whether a property should be locked given the current values of the other
        /// fields. The rules are checked in order, and the first one whose name matches returns.
        /// </summary>
        protected override bool IsReadonly(string propertyName) {
            if (propertyName == "Title")
                return !ShowTitle;
            // The state position can be edited only while filters or parameters are included. Once
            // both are off, it is locked.
            if (propertyName == "DashboardStatePosition")
                return !ExportFilters && !ExportParameters;
            // ScaleFactor can be edited only in UseScaleFactor mode, and AutoFitPageCount only in
            // AutoFitToPagesWidth mode.
            if (propertyName == "ScaleFactor")
                return DocumentScaleMode != WpfExportDocumentScaleMode.UseScaleFactor;
            if (propertyName == "AutoFitPageCount")
                return DocumentScaleMode != WpfExportDocumentScaleMode.AutoFitToPagesWidth;
             // Only the first listed item flag decides the lock on DocumentScaleMode. For example,
             // if both "PieAutoArrangeContent" and "GridFitToPageWidth" were listed, only
             // PieAutoArrangeContent would be consulted.
             if (propertyName == "DocumentScaleMode" && GetProperties().Contains("PieAutoArrangeContent"))
                return PieAutoArrangeContent;
             if (propertyName == "DocumentScaleMode" && GetProperties().Contains("CardAutoArrangeContent"))
                return CardAutoArrangeContent;
             if (propertyName == "DocumentScaleMode" && GetProperties().Contains("GaugeAutoArrangeContent"))
                return GaugeAutoArrangeContent;
             if (propertyName == "DocumentScaleMode" && GetProperties().Contains("GridFitToPageWidth"))
                return GridFitToPageWidth;
            // For item types with their own layout, DocumentScaleMode is locked while that layout
            // is Auto.
            if (propertyName == "DocumentScaleMode" && GetProperties().Contains("TreemapPageLayout"))
                return TreemapPageLayout == WpfPageLayout.Auto;
            if (propertyName == "DocumentScaleMode" && GetProperties().Contains("RangeFilterPageLayout"))
                return RangeFilterPageLayout == WpfPageLayout.Auto;
            if (propertyName == "DocumentScaleMode" && GetProperties().Contains("MapPageLayout"))
                return MapPageLayout == WpfPageLayout.Auto;
            if (propertyName == "DocumentScaleMode" && GetProperties().Contains("ChartPageLayout"))
                return ChartPageLayout == WpfPageLayout.Auto;
            // Any other property, and DocumentScaleMode when no rule above applies, stays
            // editable.
            return false;
        }
        /// <summary>
        /// Converts the stored options into one WPF layout value. The result is Auto if any listed
        /// item-specific automatic flag is set; otherwise it is Portrait only when the stored
        /// layout is Portrait and Landscape in every other case. The flags are checked in a fixed
        /// order, but all of them produce the same Auto result.
        /// </summary>
        WpfPageLayout GetPageLayout(DashboardPdfExportOptions options) {
            if (GetProperties().Contains("DashboardPageLayout") && options.DashboardAutomaticPageLayout)
                return WpfPageLayout.Auto;
            if (GetProperties().Contains("TreemapPageLayout") && options.TreemapAutomaticPageLayout)
                return WpfPageLayout.Auto;
            if (GetProperties().Contains("RangeFilterPageLayout") && options.RangeFilterAutomaticPageLayout)
                return WpfPageLayout.Auto;
            if (GetProperties().Contains("MapPageLayout") && options.MapAutomaticPageLayout)
                return WpfPageLayout.Auto;
            if (GetProperties().Contains("ChartPageLayout") && options.ChartAutomaticPageLayout)
                return WpfPageLayout.Auto;
            if (options.PageLayout != DashboardExportPageLayout.Portrait)
                return WpfPageLayout.Landscape;
            return WpfPageLayout.Portrait;
        }
        /// <summary>
        /// Only six paper sizes are recognized. Any other kind falls through to Letter, so the
        /// editor shows Letter and Assign later writes that choice back over the original size.
        /// </summary>
        WpfPaperKind GetPaperKind(DrawingPrinting.PaperKind option) {
            switch(option) {
                case DrawingPrinting.PaperKind.Letter:
                    return WpfPaperKind.Letter;
                case DrawingPrinting.PaperKind.Legal:
                    return WpfPaperKind.Legal;
                case DrawingPrinting.PaperKind.Executive:
                    return WpfPaperKind.Executive;
                case DrawingPrinting.PaperKind.A5:
                    return WpfPaperKind.A5;
                case DrawingPrinting.PaperKind.A4:
                    return WpfPaperKind.A4;
                case DrawingPrinting.PaperKind.A3:
                    return WpfPaperKind.A3;
            }
            return WpfPaperKind.Letter;
        }

        /// <summary>
        /// Creates a new PDF container bound to the given model, matching the type of this
        /// container.
        /// </summary>
        protected override object Create(ExportViewModel model) {
            return new PdfPropertiesContainer(model);
        }
    }
}
