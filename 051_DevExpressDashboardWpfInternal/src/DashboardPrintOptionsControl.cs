/*
 * Enumerations for WPF export and print settings: how the document is scaled, how content is
 * sized, where dashboard state goes in Excel and in page exports, page orientation and paper size.
 * Every member carries a Display attribute with a ResourceType. Under
 * System.ComponentModel.DataAnnotations, this makes Name a resource key that is looked up on the
 * given localizer type, so editors can show localized captions.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.ComponentModel.DataAnnotations;

    /// <summary>
    /// The members have no explicit values, so they number 0, 1 and 2 in the order declared.
    /// Reordering them changes the number behind each name.
    /// </summary>
    public enum WpfExportDocumentScaleMode {
        [Display(Name = "None", ResourceType = typeof(ExportDocumentScaleModeLocalizer))]
        None,
        [Display(Name = "UseScaleFactor", ResourceType = typeof(ExportDocumentScaleModeLocalizer))]
        UseScaleFactor,
        [Display(Name = "AutoFitToPagesWidth", ResourceType = typeof(ExportDocumentScaleModeLocalizer))]
        AutoFitToPagesWidth
    }

    public enum WpfExportSizeMode {
        [Display(Name = "None", ResourceType = typeof(ExportSizeModeLocalizer))]
        None,
        [Display(Name = "Stretch", ResourceType = typeof(ExportSizeModeLocalizer))]
        Stretch,
        [Display(Name = "Zoom", ResourceType = typeof(ExportSizeModeLocalizer))]
        Zoom
    }

    /// <summary>
    /// The Excel variant offers SeparateSheet where the page variant below offers SeparatePage.
    /// Each uses its own localizer type, so captions can differ between the two.
    /// </summary>
    public enum WpfStateExcelExportPosition {
        [Display(Name = "Below", ResourceType = typeof(StateExcelExportPositionLocalizer))]
        Below,
        [Display(Name = "SeparateSheet", ResourceType = typeof(StateExcelExportPositionLocalizer))]
        SeparateSheet
    }

    public enum WpfStateExportPosition {
        [Display(Name = "Below", ResourceType = typeof(StateExportPositionLocalizer))]
        Below,
        [Display(Name = "SeparatePage", ResourceType = typeof(StateExportPositionLocalizer))]
        SeparatePage
    }

    /// <summary>
    /// Auto is a third choice beside the two fixed orientations and takes the value 2.
    /// </summary>
    public enum WpfPageLayout {
        [Display(Name = "Portrait", ResourceType = typeof(PageLayoutLocalizer))]
        Portrait,
        [Display(Name = "Landscape", ResourceType = typeof(PageLayoutLocalizer))]
        Landscape,
        [Display(Name = "Auto", ResourceType = typeof(PageLayoutLocalizer))]
        Auto
    }

    /// <summary>
    /// The members take implicit values 0 through 5 in declared order. Inserting one shifts the
    /// values of every member after it.
    /// </summary>
    public enum WpfPaperKind {
        [Display(Name = "Letter", ResourceType = typeof(PaperKindLocalizer))]
        Letter,
        [Display(Name = "Legal", ResourceType = typeof(PaperKindLocalizer))]
        Legal,
        [Display(Name = "Executive", ResourceType = typeof(PaperKindLocalizer))]
        Executive,
        [Display(Name = "A5", ResourceType = typeof(PaperKindLocalizer))]
        A5,
        [Display(Name = "A4", ResourceType = typeof(PaperKindLocalizer))]
        A4,
        [Display(Name = "A3", ResourceType = typeof(PaperKindLocalizer))]
        A3
    }
}
