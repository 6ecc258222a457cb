/*
 * Declares two enums listing the same eight report property names in the same order, so matching
 * members share underlying values.
 */
namespace DevExpress.ExpressApp.Reports {
    public enum XafReportPropertyNamesId {
        DataType,
        Filter,
        FilterDescription,
        FilterForDesignPreview,
        Filtering,
        IsParametrized,
        ParametersObjectType,
        ReportName
    }
    /// <summary>
    /// Members mirror XafReportPropertyNamesId one-for-one and in order.
    /// </summary>
    public enum ReportPropertyNamesId {
        DataType,
        Filter,
        FilterDescription,
        FilterForDesignPreview,
        Filtering,
        IsParametrized,
        ParametersObjectType,
        ReportName
    }
}
