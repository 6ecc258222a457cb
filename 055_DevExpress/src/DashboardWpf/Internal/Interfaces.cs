/*
 * Declares the contracts the WPF dashboard views and view-models are written against; only member
 * signatures appear here, with no behaviour. Several contracts link up. IKpiItemViewModel hands
 * out an ICardContentArranger, and IBaseDashboardViewModel exposes its layout as an
 * IDashboardItemWrapper. ITreemapNodeGenerator consumes the recursive IDashboardTreemapNode, and
 * IRangeItemViewModelXpf yields IRangeControlSeriesPoint values. Series, gauge, map layer and map
 * legend kinds are typed by the ChartSeriesType, GaugeViewType, MapLayerType and MapLegendType
 * enums.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Threading;
using System.Collections.Generic;
using System.Collections;
using System.Windows.Controls;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Editors.Settings;
using System.Drawing;
using DevExpress.Xpf.Dashboard.Themes;
using DevExpress.Mvvm;
using DevExpress.Xpf.Docking;

namespace DevExpress.DashboardWpf.Internal {
    public interface ICardLayoutData {
        void OnAttached(CardLayoutBehavior behavior);
    }

    /// <summary>
    /// Reports sizes as doubles, unlike the integer System.Drawing sizes that ICardContentArranger
    /// and IKpiItemViewModel use.
    /// </summary>
    public interface ILayoutItemSizeService {
        double ActualWidth { get; }
        double ActualHeight { get; }
    }

    public interface IGaugeViewTypeProvider {
        GaugeViewType ViewType { get; }
    }

    public interface IAxisFormatter {
        string Format(object value, Axis2D axis);
    }
    
    /// <summary>
    /// The Visibility-typed members, including IsFilterStringVisible and IsFilterIconVisible, hold
    /// WPF Visibility values rather than booleans, so they can feed a Visibility property without a
    /// converter.
    /// </summary>
    public interface ITitleViewModel {
        object TitleContent { get; }
        DataTemplate TitleContentTemplate { get; }
        DataTemplateSelector TitleContentTemplateSelector { get; }
        HorizontalAlignment TitleAlignment { get; }
        Visibility Visibility { get; }

        object MasterFilterValues { get; }
        Visibility IsFilterStringVisible { get; }
        Visibility IsFilterIconVisible { get; }

        object DashboardViewModel { get; }
    }

    /// <summary>
    /// Exposes a WPF Dispatcher alongside the template and placement target; through a Dispatcher,
    /// code on another thread can queue work for the thread that owns it.
    /// </summary>
    public interface IContextMenuTemplateProvider {
        DataTemplate ContextMenuTemplate { get; }
        Dispatcher Dispatcher { get; }
        UIElement PlacementTarget { get; }
    }

    public interface IDashboardItemWrapper {
        void CreateLayout(LayoutGroup group, DockLayoutManagerDashboardBehavior control);
    }

    public interface IDashboardLocalizer {
        string GetString(string id);
    }

    public interface IChartSeriesItem {
        ChartSeriesType SeriesType { get; }
    }

    public interface IChartAxisGridSpacing {
        int GridSpacing { get; }
    }
    
    /// <summary>
    /// Nodes form a tree through Children, with IsRoot and IsLeaf marking its ends;
    /// ITreemapNodeGenerator.Generate takes one such node and returns a TreemapNodeXpf.
    /// </summary>
    public interface IDashboardTreemapNode {
        string Label { get; }
        IEnumerable<IDashboardTreemapNode> Children { get; }
        System.Windows.Media.Color Color { get; }
        bool IsLeaf { get; }
        bool IsRoot { get; }

        object Value { get; }
        object ToolTip { get; }
    }
    
    public interface IChartInvalidateService {
        void Invalidate();
    }

    /// <summary>
    /// Works entirely in integer System.Drawing coordinates. CalcCardBounds maps a card index to a
    /// rectangle, GetHitCellIndex maps a point back to a cell index, and GetVirtualSize maps one
    /// size to another.
    /// </summary>
    public interface ICardContentArranger {
        Rectangle CalcCardBounds(int index);
        System.Drawing.Size ItemSize { get; }
        System.Drawing.Size ItemMargin { get; }
        System.Drawing.Size GetVirtualSize(System.Drawing.Size size);
        int GetHitCellIndex(System.Drawing.Point point);
    }

    public interface ITreemapNodeGenerator {
        TreemapNodeXpf Generate(IDashboardTreemapNode node);
    }

    public interface IMapControlToolTipService {
        object ToolTip { get; }
    }

    public interface IMapFormatter {
        string Format(object value);
    }

    public interface IMapLegendTypeProvider {
        MapLegendType LegendType { get; }
    }

    public interface IMapLayerTypeProvider {
        MapLayerType LayerType { get; }
    }

    public interface IParametersViewModel {
        DataTemplate SelectTemplate(ParametersTemplateSelector selector, object parameterViewModel);
    }

    public interface IPieItem {
        object CreatePieItemMouseEventArgs(EventToCommandEventArgs args);
    }

    /// <summary>
    /// Presentation is the only property in this file with a setter, so implementers must accept
    /// SeriesPointPresentationData being assigned from outside.
    /// </summary>
    public interface IPiePointItem {
        SeriesPointPresentationData Presentation { get; set; }
    }

    public interface IPieItemViewModel {
        System.Windows.Size MeasureSize { get; }
    }

    /// <summary>
    /// Update receives a System.Drawing size and an item count, matching the integer units of the
    /// ICardContentArranger it exposes.
    /// </summary>
    public interface IKpiItemViewModel {
        ICardContentArranger Arranger { get; }
        void Update(System.Drawing.Size size, int itemsCount);
    }

    /// <summary>
    /// Range values travel as plain objects. GetComparableValue turns one into a double,
    /// GetRealValue turns a double back into a value, and UpdateScale takes the control's actual
    /// width as a double.
    /// </summary>
    public interface IRangeItemViewModelXpf {
        string ArgumentDataMember { get; }

        object Start { get; }
        object End { get; }
        object Min { get; }
        object Max { get; }

        bool IsQualitativeScale { get; }
        bool IsContinuousDateTimeScale { get; }
        bool IsReady { get; }
        bool IsValid { get; }

        DateTimeMeasureUnit MeasureUnit { get; }

        string FormatText(object value);
        double GetComparableValue(object realValue);
        object GetRealValue(double comparable);
        IEnumerable<IRangeControlSeriesPoint> GetSeriesPoints(object actualAxisY);
        bool ValidateSelectionRange(object selectionStart, object selectionEnd);

        void UpdateScale(double actualWidth);
    }

    public interface IRangeControlSeriesPoint {
        string ColorDataMember { get; }
        System.Windows.Media.Color ArgumentColor { get; }
        string ValueDataMember { get; }
        object DataSource { get; }
        ChartSeriesType SeriesType { get; }
        object Tag { get; }
    }
    
    /// <summary>
    /// CalculateBounds takes decimal arguments of the types that NormalizeValue and GetZeroPosition
    /// return. SelectColumnTemplate receives the selector and a resource provider as arguments, so
    /// the choice of template rests with the implementing view model.
    /// </summary>
    public interface IGridColumnViewModel {
        decimal GetZeroPosition(string columnId);
        decimal NormalizeValue(string columnId, object value);
        string DataId { get; }
        bool IgnoreDeltaColor { get; }
        string GetSparklineTextValue(int value, bool isStartValue);
        BaseEditSettings CreateEditSettings();
        DeltaValueInfo CreateDeltaValueInfo(int value);
        SparklineStyleSettings CreateSparklineEditSettings();
        DataTemplate SelectColumnTemplate(GridColumnGeneratorTemplateSelector selector, DashboardResourceProvider<GridItemThemeKeyExtension, GridItemThemeKeys> resourceProvider);
        System.Drawing.Rectangle CalculateBounds(System.Drawing.Rectangle rectangle, decimal normalizedValue, decimal zeroPosition, bool value);
    }

    public interface IGridFormatConditionInfo {
        bool IsBar { get; }
    }

    public interface IDashboardItemViewModelXpf {
        string Caption { get; }
        DashboardItemType ItemType { get; }
        bool ShowCaption { get; }

        DashboardLayoutItem CreateLayoutItem();
    }

    public interface IGridItemViewModel {
        void BestFit(GridControl grid);
    }
    
    /// <summary>
    /// Title is typed as DevExpress.Mvvm BindableBase, which raises property-change notifications
    /// for bindings. Invalidate takes an Action to run.
    /// </summary>
    public interface IBaseDashboardViewModel {
        IDashboardItemWrapper Layout { get; }
        BindableBase Title { get; }

        void Invalidate(System.Action action);
    }
}
