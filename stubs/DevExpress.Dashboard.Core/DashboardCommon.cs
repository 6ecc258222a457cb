// Stand-in for the dashboard engine's public model (dashboard items, dimensions, states, export and event types).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardCommon {
    public partial class CustomParametersEventArgs : EventArgs { }
    public partial class DashboardConfigureDataConnectionEventArgs : EventArgs { }
    public partial class DashboardCustomAssemblyLoadingEventArgs : EventArgs { }
    public partial class DashboardCustomFilterExpressionEventArgs : EventArgs { }
    public partial class DataLoadingEventArgs : EventArgs { }
    public partial class AxesChartViewerDataController : DevExpress.DashboardCommon.ViewModel.ChartViewerDataControllerBase { }
    public class BeforeExportDocumentEventArgs : EventArgs { }
    public delegate void BeforeExportDocumentEventHandler(object sender, BeforeExportDocumentEventArgs e);
    public partial class BeforeLoadCustomAssemblyEventArgs : EventArgs { }
    public partial class CardContentArranger { }
    public enum CardRowElementType { AbsoluteVariation, PercentVariation, Sparkline, Subtitle, Title, Value, Variation }
    public enum CardVerticalAlignment { Center, Top }
    public partial class ChartPointLabelStrings { }
    public partial class ConditionModel { }
    public partial class ConditionalFormattingModel { }
    public class CustomExportEventArgs : EventArgs { }
    public delegate void CustomExportEventHandler(object sender, CustomExportEventArgs e);
    public partial class CustomFilterExpressionEventArgs : EventArgs { }
    /// <summary>
    /// It carries no data in this stub, unlike the library's CustomPaletteEventArgs, which exposes
    /// the palette that a handler fills in.
    /// </summary>
    public class CustomPaletteEventArgs : EventArgs { }
    public delegate void CustomPaletteEventHandler(object sender, CustomPaletteEventArgs e);
    public delegate void CustomParametersEventHandler(object sender, CustomParametersEventArgs e);
    public class CustomizeDashboardItemEventArgs : EventArgs { }
    public class CustomizeDataSourceEventArgs : EventArgs { }
    public class CustomizeExportDocumentEventArgs : EventArgs { }
    public delegate void CustomizeExportDocumentEventHandler(object sender, CustomizeExportDocumentEventArgs e);
    public class CustomizeFieldListEventArgs : EventArgs { }
    public delegate void DashboardConfigureDataConnectionEventHandler(object sender, DashboardConfigureDataConnectionEventArgs e);
    public delegate void DashboardCustomAssemblyLoadingEventHandler(object sender, DashboardCustomAssemblyLoadingEventArgs e);
    public delegate void DashboardCustomFilterExpressionEventHandler(object sender, DashboardCustomFilterExpressionEventArgs e);
    public partial class DashboardDataRow { }
    public partial class DashboardDateTimePeriod { }
    public enum DashboardExportFormat { Excel, Image, PDF, Pdf, Xls }
    public enum DashboardExportMode { EntireDashboard, SingleItem }
    public enum DashboardItemMasterFilterMode { Multiple, None, Off, Single }
    public enum DashboardLayoutGroupOrientation { Horizontal, Vertical }
    public partial class DashboardParameter { }
    public partial class DashboardTreemapNode { }
    public abstract partial class DashboardTreemapNodeGenerator {
        protected abstract DashboardTreemapNode CreateNode(DevExpress.DashboardCommon.ViewerData.MeasureDescriptor measure, string label, DevExpress.DashboardCommon.ViewerData.MeasureValue measureValue, object colorARGB, string toolTip);
        protected abstract DashboardTreemapNode CreateNode(DevExpress.DashboardCommon.ViewerData.AxisPoint point, object value, IList<DashboardTreemapNode> children, string label, string toolTip);
    }
    /// <summary>
    /// It has no rows or columns here, whereas the library's DashboardUnderlyingDataSet is a list
    /// of data rows whose values can be read by column.
    /// </summary>
    public class DashboardUnderlyingDataSet { }
    public partial class DataDashboardItem : DashboardItem { }
    public enum DataFieldArea { ColumnArea, RowArea }
    public partial class DataLoadingErrorEventArgs : EventArgs { }
    public delegate void DataLoadingErrorEventHandler(object sender, DataLoadingErrorEventArgs e);
    public delegate void DataLoadingEventHandler(object sender, DataLoadingEventArgs e);
    public enum DeltaColorType { Bad, Good, None, Warning }
    public enum DeltaValueType { AbsoluteVariation, ActualValue, PercentOfTarget, PercentVariation }
    public partial class Dimension { }
    public delegate void DrillActionEventHandler(object sender, DrillActionEventArgs e);
    public partial class DynamicListLookUpSettings { }
    public partial class ExpandingModel { }
    public enum FieldColumnTotalsLocation { Far, Near }
    public enum FieldRowTotalsLocation { Far, Near, Tree }
    public partial class FilterElementDashboardItem : DataDashboardItem { }
    public enum GaugeViewType { Circular, FullCircular, HorizontalBullet, SemiCircular, Semicircle45deg, ThreeFourthsCircular, VerticalBullet }
    public interface ICustomPaletteProvider {
        void RequestCustomPalette(string dashboardId, CustomPaletteEventArgs eventArgs);
    }
    public interface ICustomizeItemDataCalculationService {
        bool GetCalculateAllTotals(string dashboardId, string itemId);
    }
    public interface IDashboardCustomizationProvider {
        void SetDashboardCustomizationService(IDashboardCustomizationService customizationService);
    }
    public interface IDashboardCustomizationService {
        void CustomizeDataSourceOnDataRequest(CustomizeDataSourceEventArgs args);
        void CustomizeFieldList(CustomizeFieldListEventArgs fieldListEventArgs);
        void CustomizeDashboardItemOnDataRequest(CustomizeDashboardItemEventArgs args);
    }
    public interface IDataEventsProvider {
        IDataSourceLifeCycleConfigurator LifeCycleConfigurator { get; }
    }
    public interface IDataServiceConfigurator {
        ICustomPaletteProvider CustomPaletteProvider { get; }
        ICustomizeItemDataCalculationService CustomizeItemDataCalculationService { get; }
        IExportDocumentCustomizationService ExportDocumentCustomizationService { get; }
        IDashboardCustomizationService DashboardCustomizationService { get; }
    }
    public interface IDataSourceKeyEventsProvider {
        IServiceCustomParametersProvider CustomParametersProvider { get; }
        DevExpress.DashboardCommon.Native.DashboardRestfulService.IDataSessionConsumer DataSessionConsumer { get; }
    }
    public interface IDataSourceLifeCycleConfigurator {
        TimeSpan GetRefreshTimeout(string dashboardId, string dataSourceId, string queryName, TimeSpan defaultRefreshTimeout);
    }
    public partial interface IDrillDownController { }
    /// <summary>An item made of several elements (map layers, pies, gauges) that the user can switch between.</summary>
    public interface IElementContainer {
        IList<string> ElementNames { get; }
        int SelectedElementIndex { get; set; }
        bool ElementSelectionEnabled { get; }
    }
    public interface IExportDocumentCustomizationService {
        void OnCustomExport(string dashboardId, CustomExportEventArgs args);
        void OnCustomizeExportDocument(string dashboardId, CustomizeExportDocumentEventArgs args);
        void OnBeforeExportDocument(string dashboardId, BeforeExportDocumentEventArgs args);
    }
    public interface IFillDataSourceEventsProvider {
        IServiceDataConnectionParametersProvider DataConnectionParametersProvider { get; }
        IObjectDataSourceCustomFillService CustomObjectDataSourceFillService { get; }
        DevExpress.DataAccess.Sql.IDBSchemaProviderEx DbSchemaProviderEx { get; }
    }
    public partial interface IRangeFilterFormatter { }
    public interface IServiceCustomParametersProvider {
        List<DevExpress.Data.IParameter> CustomizeParameters(string dashboardId, List<DevExpress.Data.IParameter> parameters);
    }
    public interface IServiceDataConnectionParametersProvider {
        void RaiseValidateCustomSql(string dashboardId, ValidateDashboardCustomSqlQueryEventArgs args);
        bool RaiseCustomAssemblyLoading(string dashboardId, string dataSourceName, string dataSourceComponentName, BeforeLoadCustomAssemblyEventArgs eventArgs);
        object RaiseDataLoading(string dashboardId, string dataSourceComponentName, string dataSourceName, IEnumerable<DevExpress.Data.IParameter> parameters);
        DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase RaiseConfigureDataConnection(string dashboardId, string connectionName, string dataSourceName, DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase parameters);
        DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase RaiseHandleConnectionError(string dashboardId, string dataSourceName, DevExpress.DataAccess.Sql.ConnectionErrorEventArgs args);
        DevExpress.Data.Filtering.CriteriaOperator RaiseCustomFilterExpression(string dashboardId, CustomFilterExpressionEventArgs eventArgs);
        void RaiseDataLoadingError(string dashboardId, DataLoadingErrorEventArgs eventArgs);
        void RaiseExcelDataSourceBeforeFill(string dashboardId, string dataSourceComponentName, string dataSourceName, DevExpress.DataAccess.Excel.BeforeFillEventArgs e);
    }
    public enum ImageHorizontalAlignment { Center, Left, Right }
    public enum ImageSizeMode { Clip, Squeeze, Stretch, Zoom }
    public enum ImageVerticalAlignment { Bottom, Center, Top }
    public enum IndicatorType { DownArrow, None, UpArrow, Warning }
    public enum LegendAlignment { BottomCenter, BottomLeft, BottomRight, TopCenter, TopLeft, TopRight }
    public enum MapLegendPosition { BottomCenter, BottomLeft, BottomRight, TopCenter, TopRight }
    public delegate void MasterFilterClearedEventHandler(object sender, MasterFilterClearedEventArgs e);
    public delegate void MasterFilterSetEventHandler(object sender, MasterFilterSetEventArgs e);
    public partial class ParameterLookUpSettings { }
    public enum PieValueType { All, ArgumentsAndPercent, ArgumentsAndValues, NoValue, PercentOfTotal, PointArguments, Value, ValueAndPercent }
    public enum PointLabelOrientation { Default, RotateLeft, RotateRight }
    public enum PointLabelOverlappingMode { Hide, None }
    public partial class RangeFilterDashboardItem : DataDashboardItem { }
    public partial class ReadOnlyTypedList { }
    public partial class RequestDrillDownControllerEventArgs : EventArgs { }
    public partial class RequestDrillDownParametersEventArgs : EventArgs { }
    public class SparklineTooltipValues { }
    public partial class ValidateDashboardCustomSqlQueryEventArgs : EventArgs { }
    public delegate void ValidateDashboardCustomSqlQueryEventHandler(object sender, ValidateDashboardCustomSqlQueryEventArgs e);
}

namespace DevExpress.DashboardCommon.Localization {
    /// <summary>
    /// It holds only a few of the library's many string ids, declared in alphabetical order, so
    /// their numeric values need not match the library's. Look-ups by name agree with the library,
    /// but look-ups by number may not.
    /// </summary>
    public enum DashboardStringId { ActionExportToPdf, DataDashboardPanelTitle, DimensionFormatDialogFormat, EmptyValue, ExportAttachOptionsReportHeaderLabelText, ExportCsvValueSeparatorLabelText, ExportExportFiltersLabelText, ExportExportParameters, ExportImageOptionsResolutionText, ExportScaleModeAutoFitToPagesWidthText, ExportScaleModeNoneText, ExportScaleModeUseScaleFactorText, ExportSizeModeNone, ExportSizeModeStretch, ExportSizeModeZoom, ExportToExcelGlyphCaption, ExportToImageGlyphCaption, FilterAllValue, FilterCtrlTreeView_AllItemsCaption, MapMultipleDataItemsInCluster, PageLayoutAutoText, PageLayoutLandscapeText, PageLayoutPortraitText, PaperKindA3Text, PaperKindA4Text, PaperKindA5Text, PaperKindExecutiveText, PaperKindLegalText, PaperKindLetterText, ParameterEditorTypeDropDown, PivotGridGrandTotal, PivotGridTotal, PropertyGridEditorDashboardAutoArrangeContent, PropertyGridEditorDashboardAutoFitPageCount, PropertyGridEditorDashboardDashboardStatePosition, PropertyGridEditorDashboardDocumentScaleMode, PropertyGridEditorDashboardExportFilters, PropertyGridEditorDashboardExportParameters, PropertyGridEditorDashboardExportSizeMode, PropertyGridEditorDashboardFitToPageWidth, PropertyGridEditorDashboardPageLayout, PropertyGridEditorDashboardPaperKind, PropertyGridEditorDashboardPrintHeadersOnEveryPage, PropertyGridEditorDashboardScaleFactor, PropertyGridEditorDashboardShowTitle, StateExportPositionBelowText, StateExportPositionSeparatePageText, StateExportPositionSeparateSheetText, TitleOtherColumn, WarningMessageKpi }
}

namespace DevExpress.DashboardCommon.Viewer {
    public partial interface ISeries { }
    public partial class CardLayoutData { }
    public partial class ChartMultiDimensionalDataSourceBase { }
    public partial class GaugeModel { }
    public partial class GaugeRangeModel { }
    public partial class GeoPointData { }
    public partial class GeoPointMapMultiDimensionalDataSource { }
    public abstract class ReadOnlyPropertyDescriptor : PropertyDescriptor {
        protected ReadOnlyPropertyDescriptor(string name) : base(name, null) { }
        public override Type ComponentType { get { return typeof(object); } }
        public override bool IsReadOnly { get { return true; } }
        public override bool CanResetValue(object component) { return false; }
        public override void ResetValue(object component) { }
        public override void SetValue(object component, object value) { throw new NotSupportedException(Name + " is read-only."); }
        public override bool ShouldSerializeValue(object component) { return false; }
    }
}

namespace DevExpress.DashboardCommon.Data {
    public partial class NormalizedRangeInfo { }
    public partial interface IRangeClientScale { }
    public partial class RangeControlClientData { }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class CardDashboardItemViewModel : DashboardItemViewModel { }
}
namespace DevExpress.DataAccess.Excel {
    public enum ExcelDocumentFormat { Xlsx, Xls, Xlsm, Csv }
    /// <summary>
    /// It is empty and concrete here, while the library's ExcelSourceOptionsBase is an abstract
    /// base whose subclasses carry reading settings such as SkipEmptyRows.
    /// </summary>
    public class ExcelSourceOptionsBase { }
}
namespace DevExpress.XtraRichEdit.API.Native { internal static class NamespaceDoc { } }

// The dashboard model is declared in the viewer's namespace: the viewer's files live in DevExpress.DashboardWpf(.Internal), where
// a bare "Dashboard" would otherwise resolve to the namespace DevExpress.Dashboard.
namespace DevExpress.DashboardWpf {
    /// <summary>The dashboard model (DevExpress.DashboardCommon.Dashboard) under the name the viewer's files see.</summary>
    public partial class Dashboard : DevExpress.DashboardCommon.Dashboard { }
}
