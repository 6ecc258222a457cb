/*
 * Builds the WPF chart view for a dashboard chart item and answers the chart control's draw and
 * mouse events. Each data load clears the panes, Y axes, series, legend items and per-series
 * configurators, then rebuilds them from the multidimensional data and the chart item's view
 * model. Each series built here carries a holder, reached through the chart series' Tag, that ties
 * it to its series axis point and its series template. Hit testing, crosshair text, point labels
 * and selection rendering all read back through that holder. Mouse moves refill a highlight list
 * and selection changes refill a selection list, then ask an invalidate service to repaint; the
 * custom-draw handlers compare each drawn series or point against those lists. The data-dependent
 * fields (mdData, dataController, configuratorCache) hold usable values only after OnDataLoaded
 * has run with non-null data.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Collections.Generic;
    using System.Windows;
    using System.Windows.Media;
    using System.Windows.Input;
    using System.Linq;
    using DevExpress.Xpf.Charts;
    using DevExpress.DashboardCommon;
    using System.Collections.ObjectModel;
    using DevExpress.Mvvm.POCO;
    using DevExpress.Mvvm;
    using System.Windows.Controls;
    using DevExpress.DashboardCommon.Viewer;
    using DevExpress.Mvvm.Native;
    using DevExpress.DashboardCommon.ViewModel;
    using DevExpress.DashboardCommon.ViewerData;
    using DevExpress.DashboardCommon.Native;
    using DevExpress.DataAccess.Native.Data;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;
    using DevExpress.Data.PivotGrid;
    using DevExpress.Utils;

    /// <summary>
    /// View model for a chart dashboard item. The chart control reaches it through the ICommand
    /// properties created in the constructor, and it reports grid spacing through
    /// IChartAxisGridSpacing.
    /// </summary>
    public class ChartItemViewModelXpf : BaseDashboardItemViewModelXpf, IChartAxisGridSpacing {
        /// <summary>
        /// Hit-tests the point and reads two keys from it: the series axis point comes from the hit
        /// series' ChartSeriesItem Tag, and the argument axis point comes from the hit series
        /// point's Tag. A tuple is returned only when every part the mode needs was hit. Arguments
        /// needs a point, Series needs a series, and ArgumentsAndSeries needs both. A miss, or any
        /// other mode, yields null. The casts assume each hit series was built by OnDataLoaded; any
        /// other Tag type throws.
        /// </summary>
        internal static AxisPointTuple GetAxisPointTuple(ChartControl chartControl, ChartSelectionModeViewModel selectionMode, Point point) {
            ChartHitInfo chartHit = chartControl.CalcHitInfo(point);
            AxisPoint seriesAxisPoint = chartHit.Series != null ? ((ChartSeriesItem)chartHit.Series.Tag).Holder.Point : null;
            SeriesPoint seriesPoint = chartHit.SeriesPoint;
            AxisPoint pointAxisPoint = seriesPoint != null ? (AxisPoint)seriesPoint.Tag : null;
            switch(selectionMode) {
                case ChartSelectionModeViewModel.Arguments:
                    return pointAxisPoint == null ? null : new AxisPointTuple(pointAxisPoint);
                case ChartSelectionModeViewModel.Series:
                    return seriesAxisPoint == null ? null : new AxisPointTuple(seriesAxisPoint);
                case ChartSelectionModeViewModel.ArgumentsAndSeries:
                    return pointAxisPoint == null || seriesAxisPoint == null ? null : new AxisPointTuple(new[] { pointAxisPoint, seriesAxisPoint });
            }
            return null;
        }
        public override DashboardItemType ItemType {
            get { return DashboardItemType.Chart; }
        }
        public virtual CrosshairOptions CrosshairOptions { get; set; }
        public virtual AxisLabelResolveOverlappingOptions AxisXLabelResolveOverlappingOptions { get; set; }
        public IEnumerable<PaneViewModelXpf> Panes { get { return panesList; } }
        public IEnumerable<AxisYViewModelXpf> AxesY { get { return axesYList; } }
        public IEnumerable<ChartSeriesItem> Series { get { return seriesList; } }
        public IEnumerable<LegendItem> LegendItems { get { return legendItems; } }
        public virtual PaneViewModelXpf DefaultPane { get; set; }
        public ChartDashboardItemViewModel ChartViewModel { get { return ViewModel; } }
        public virtual ChartLegendViewModelXpf LegendViewModel { get; set; }
        /// <summary>
        /// Panes run side by side when the chart is rotated and are stacked otherwise.
        /// </summary>
        public Orientation PaneLayoutDirection { 
            get { return ChartViewModel.Rotated ? Orientation.Horizontal : Orientation.Vertical; } 
        }
        /// <summary>
        /// True when the X axis allows zooming or limits visible points. Either setting turns on
        /// navigation.
        /// </summary>
        public bool EnableAxisXNavigation { 
            get { return ChartViewModel.AxisX.EnableZooming || ChartViewModel.AxisX.LimitVisiblePoints; } 
        }
        /// <summary>
        /// Reports the configured base for a logarithmic axis and 10 otherwise, so the binding gets
        /// a number in both cases.
        /// </summary>
        public Nullable<int> AxisXLogarithmicBase { 
            get { return ChartViewModel.AxisX.Logarithmic ? ChartViewModel.AxisX.LogarithmicBase : 10; } 
        }
        /// <summary>
        /// A visible axis yields null rather than true, which leaves the chart's own default in
        /// effect; only a hidden axis forces false.
        /// </summary>
        public Nullable<bool> AxisXVisible { 
            get { return ChartViewModel.AxisX.Visible ? (Nullable<bool>)null : false; } 
        }
        /// <summary>
        /// Same three-state rule as AxisXVisible: a present title yields null, and a missing title
        /// yields false.
        /// </summary>
        public Nullable<bool> AxisXTitleVisible { 
            get { return ChartViewModel.AxisX.Title != null ? (Nullable<bool>)null : false; } 
        }
        public virtual string AxisXTitle { get; set; }
        public ChartDashboardItemViewModel ViewModel { get { return (ChartDashboardItemViewModel)base.ItemViewModel; } }
        public virtual object AxisXVisualRangeMaxValue { get; set; }
        public virtual DateTimeScaleOptionsBase ScaleOptions { get; set; }
        public virtual bool ArgumentQualitativeScale { get; set; }
        /// <summary>
        /// Fixed mode: one crosshair label covers all series. CreateCrosshairOptions copies this
        /// value into the options it builds.
        /// </summary>
        public virtual CrosshairLabelMode CrosshairLabelMode { get { return CrosshairLabelMode.ShowCommonForAllSeries; } }
        public virtual AxisFormatterBase AxisXFormatter { get; set; }
        public IEnumerable<VisibilityInPaneItem> PanesVisibility { get { return panesVisibility; } }
        /// <summary>
        /// Spacing for the argument axis. An unrotated chart gets 50 and a rotated one gets 30.
        /// OnDataLoaded gives the Y axes the opposite pair, so for an unrotated chart X gets 50 and
        /// every Y axis gets 30.
        /// </summary>
        public int GridSpacing {
            get { return ChartViewModel.Rotated ? VerticalGridSpacing : HorizontalGridSpacing; }
        }
        protected override string[] TargetAxis {
            get { return targetAxis; }
        }
        /// <summary>
        /// Reads through dataController, so it is usable only after a data load has created the
        /// controller.
        /// </summary>
        protected ChartArgumentType ArgumentType {
            get { return dataController.ArgumentType; }
        }
        protected MultiDimensionalData MdData {
            get { return mdData; }
        }
        protected override bool IsVisualInteractivitySupported {
            get { return true; }
        }
        /// <summary>
        /// Built lazily on first read from a format view model that matches the argument type. That
        /// read goes through ArgumentType, so it needs dataController. Once built, the formatter
        /// stays cached across later data loads unless the setter replaces it.
        /// </summary>
        protected internal FormatterBase Formatter {
            get { return formatter ?? (formatter = FormatterBase.CreateFormatter(CreateValueFormatViewModel(ArgumentType))); }
            set { formatter = value; }
        }
        /// <summary>
        /// True only when a summary argument member is set and the argument type is not the
        /// discrete Arguments type. When true, ConfigureDataFilters adds an argument filter, and
        /// the flag is also passed to each series configurator.
        /// </summary>
        bool IgnoreEmptyArgument {
            get {
                return 
                    !string.IsNullOrEmpty(ChartViewModel.Argument.SummaryArgumentMember) &&
                    ChartViewModel.Argument.Type != ChartArgumentType.Arguments;
            }
        }
        /// <summary>
        /// Column name that series bind their argument to. Without a summary argument member it
        /// falls back to the literal "Argument".
        /// </summary>
        string ArgumentDataMember {
            get { return ChartViewModel.Argument.SummaryArgumentMember ?? "Argument"; }
        }
        /// <summary>
        /// Exposes the live list, so later SetSelection calls show through any reference already
        /// handed out.
        /// </summary>
        public List<AxisPointTuple> SelectedItems {
            get { return selection; }
        }
        public List<AxisPointTuple> HighlightedItems {
            get { return highlight; }
        }

        /// <summary>
        /// Observable collections let bound views follow the Clear/Add sequence in OnDataLoaded.
        /// They are readonly and refilled in place, never replaced.
        /// </summary>
        readonly ObservableCollection<PaneViewModelXpf> panesList = new ObservableCollection<PaneViewModelXpf>();
        readonly ObservableCollection<AxisYViewModelXpf> axesYList = new ObservableCollection<AxisYViewModelXpf>();
        readonly ObservableCollection<LegendItem> legendItems = new ObservableCollection<LegendItem>();
        readonly ObservableCollection<ChartSeriesItem> seriesList = new ObservableCollection<ChartSeriesItem>();
        /// <summary>
        /// Maps each series holder to the configurator for its template. OnDataLoaded fills it; the
        /// point-label, crosshair and hit-info code read it. A holder with no entry gets no custom
        /// label and no data point info.
        /// </summary>
        readonly ChartSeriesConfiguratorCache configuratorCache = new ChartSeriesConfiguratorCache();
        readonly ObservableCollection<VisibilityInPaneItem> panesVisibility = new ObservableCollection<VisibilityInPaneItem>();
        /// <summary>
        /// Axis point tuples for the current selection (set by SetSelection) and the current hover
        /// (set by mouse move and leave). Both are mutated in place.
        /// </summary>
        List<AxisPointTuple> selection = new List<AxisPointTuple>();
        List<AxisPointTuple> highlight = new List<AxisPointTuple>();
        /// <summary>
        /// Shared formatter for the percent part of point labels.
        /// </summary>
        NumericAxisPercentFormatter percentFormatter = new NumericAxisPercentFormatter();
        /// <summary>
        /// Pixel spacings for grid lines. The horizontal value is used along the width and the
        /// vertical value along the height; see GridSpacing and OnDataLoaded for how rotation swaps
        /// them.
        /// </summary>
        const int HorizontalGridSpacing = 50;
        const int VerticalGridSpacing = 30;
        /// <summary>
        /// Stays null until the first load that brings multidimensional data, and is replaced on
        /// every such load.
        /// </summary>
        protected AxesChartViewerDataController dataController;
        MultiDimensionalData mdData;
        FormatterBase formatter;
        /// <summary>
        /// Interactivity dimension names this item targets. The constructor sets it, and it is
        /// exposed through TargetAxis.
        /// </summary>
        string[] targetAxis;
        /// <summary>
        /// Set after a double-click that hit an element, so the mouse-up that follows makes no
        /// selection; that mouse-up or the end of OnDataLoaded clears it.
        /// </summary>
        bool suppressInteractivity;

        /// <summary>
        /// Targets "Argument" by default. A chart item whose interactivity targets Series switches
        /// to "Series", and Points switches to both names. Other values, or an item that is not a
        /// ChartDashboardItem, keep the default. Each command comes from a virtual factory method,
        /// so a subclass override runs here, before the subclass's own constructor body has run.
        /// </summary>
        public ChartItemViewModelXpf(object parent, string itemName, DashboardItem dashboardItem)
            : base(parent, itemName) {
            this.LegendViewModel = ViewModelSource.Create<ChartLegendViewModelXpf>();
            this.targetAxis = new string[]{ "Argument" };
            ChartDashboardItem chartDashboardItem = dashboardItem as ChartDashboardItem;
            if (chartDashboardItem != null) {
                switch(chartDashboardItem.InteractivityOptions.TargetDimensions) {
                case TargetDimensions.Series:
                    this.targetAxis = new string[] { "Series" };
                    break;
                case TargetDimensions.Points:
                    this.targetAxis = new string[] { "Argument", "Series" };
                    break;
                }
            }
            CustomDrawSeriesPointCommand = CreateCustomDrawSeriesPointCommand();
            CustomDrawSeriesCommand = CreateCustomDrawSeriesCommand();
            CustomDrawCrosshairCommand = CreateCustomDrawCrosshairCommand();
            MouseUpCommand = CreateMouseUpCommand();
            MouseDoubleClickCommand = CreateMouseDoubleClickCommand();
            MouseMoveCommand = CreateMouseMoveCommand();
            MouseLeaveCommand = CreateMouseLeaveCommand();
            MouseDownCommand = CreateMouseDownCommand();
            DiagramZoomCommand = CreateDiagramZoomCommand();
        }
        public override DashboardLayoutItem CreateLayoutItem() {
            return new ChartDashboardLayoutItem();
        }
        /// <summary>
        /// Fills crosshair labels for every element the chart offers. For each element it slices
        /// the data by the series axis point and then by the argument axis point, and takes the
        /// display text of each of the template's data members. An element is hidden when every one
        /// of those texts is null or empty. argumentText remembers the last header written, across
        /// groups as well. If two series both show argument "Q1", only the first element gets that
        /// header text, and the second keeps its own.
        /// </summary>
        public void OnCustomDrawCrosshair(CustomDrawCrosshairEventArgs e) {
            string argumentText = string.Empty;
            foreach(CrosshairElementGroup elementGroup in e.CrosshairElementGroups) {
                foreach(CrosshairElement element in elementGroup.CrosshairElements) {
                    var point = (AxisPoint)element.SeriesPoint.Tag;
                    var seriesPoint = element.SeriesPoint;
                    var series = element.Series;
                    // The slice order is series first and then argument, matching how the axis
                    // points were stored in the holder and in the series point Tag.
                    var rawData = mdData.GetSlice(((ChartSeriesItem)series.Tag).Holder.Point).GetSlice((AxisPoint)seriesPoint.Tag);
                    var viewModel = ((ChartSeriesItem)element.Series.Tag).Holder.ViewModel;
                    var texts = new string[viewModel.DataMembers.Length];
                    for(int i = 0; i < viewModel.DataMembers.Length; i++) {
                        var measure = mdData.GetMeasureDescriptorByID(viewModel.DataMembers[i]);
                        var measureResult = rawData.GetValue(measure);
                        texts[i] = measureResult.DisplayText;
                    }
                    // Any non-empty text keeps the element; an all-empty row means nothing to show
                    // for this series at this argument.
                    if(texts.Any(text => !string.IsNullOrEmpty(text))) {
                        string crosshairText = dataController.GetSeriesPointArgumentText(point, ", ");
                        if(argumentText != crosshairText)
                            element.LabelElement.HeaderText = argumentText = crosshairText;
                        element.LabelElement.Text = GetCrosshairLabelElementText(series, point, texts);
                        // The marker color goes through GetPointColor, the same rule the series
                        // brush uses, so the marker matches what is drawn. Freezing makes the
                        // brush immutable, which lets WPF skip change tracking and share it across
                        // threads.
                        Color color = GetPointColor(element.Series, element.SeriesPoint);
                        SolidColorBrush brush = new SolidColorBrush(color);
                        brush.Freeze();
                        element.LabelElement.MarkerBrush = brush;
                    }
                    else {
                        element.Visible = false;
                    }
                }
            }
        }
        /// <summary>
        /// Clicks that hit something become a one-item list for ProcessMouseClick. The suppression
        /// flag is cleared whether or not a click was processed, so it blocks exactly one mouse-up.
        /// The data point info is passed as a delegate, so GetDataPointInfo runs only if the raised
        /// event asks for it.
        /// </summary>
        public void OnChartMouseUp(ItemEventArgsBase<MouseButtonEventArgs> args) {
            ChartControl sender = args.Sender as ChartControl;
            // A double-click that led to an action blocks selection on the mouse-up that follows.
            if(!suppressInteractivity && CheckMouseButtonEventArgs(args.OriginalEvent)) {
                Point point = args.OriginalEvent.GetPosition(sender);
                var axisPointTuple = GetAxisPointTuple(sender, ViewModel.SelectionMode, point);
                if(axisPointTuple != null)
                    ProcessMouseClick(new List<AxisPointTuple>{ axisPointTuple });
            }
            suppressInteractivity = false;
            RaiseMouseUp(() => GetDataPointInfo(sender, args.OriginalEvent));
        }

        /// <summary>
        /// Only a double-click that produced an axis point tuple sets suppressInteractivity. A
        /// double-click on empty space leaves the next mouse-up free to select.
        /// </summary>
        public void OnChartMouseDoubleClick(ItemEventArgsBase<MouseButtonEventArgs> args) {
            ChartControl sender = args.Sender as ChartControl;
            if(CheckMouseButtonEventArgs(args.OriginalEvent)) {
                Point point = args.OriginalEvent.GetPosition(sender);
                var axisPointTuple = GetAxisPointTuple(sender, ViewModel.SelectionMode, point);
                if(axisPointTuple != null) {
                    ProcessMouseDoubleClick(args.OriginalEvent, axisPointTuple);
                    suppressInteractivity = true;
                }
            }
            RaiseMouseDoubleClick(() => GetDataPointInfo(sender, args.OriginalEvent));
        }

        /// <summary>
        /// Highlight is rebuilt on every move and holds at most one tuple, the element under the
        /// pointer in the current selection mode. A repaint is requested on each move even when the
        /// hovered element did not change.
        /// </summary>
        public void OnChartMouseMove(ItemEventArgsBase<MouseEventArgs> args) {
            highlight.Clear();
            ChartControl sender = args.Sender as ChartControl;
            var axisPointTuple = GetAxisPointTuple(sender, ViewModel.SelectionMode, args.OriginalEvent.GetPosition(sender));
            if(axisPointTuple != null)
                highlight.Add(axisPointTuple);
            InvalidateRendering();
            RaiseMouseMove(() => GetDataPointInfo(sender, args.OriginalEvent));
        }

        /// <summary>
        /// Leaving the chart drops the hover state so no element stays lightened.
        /// </summary>
        public void OnChartMouseLeave(ItemEventArgsBase<MouseEventArgs> args) {
            highlight.Clear();
            InvalidateRendering();
        }

        public void OnChartMouseDown(ItemEventArgsBase<MouseEventArgs> args) {
            RaiseMouseDown(() => GetDataPointInfo((ChartControl)args.Sender, args.OriginalEvent));
        }

        /// <summary>
        /// Hit-tests twice, in Arguments mode and then in Series mode, whatever the item's
        /// selection mode is, so both dimensions are reported on their own. It returns null unless
        /// a series was hit whose holder is in configuratorCache, even when an argument was found.
        /// The measures are the template's data member IDs, with repeats removed by Distinct.
        /// </summary>
        public virtual DataPointInfo GetDataPointInfo(ChartControl chartControl, MouseEventArgs args) {
            DataPointInfo measureAndDimensionInfo = new DataPointInfo();
            Point point = args.GetPosition(chartControl);
            AxisPointTuple argumentTuple = GetAxisPointTuple(chartControl, ChartSelectionModeViewModel.Arguments, point);
            if(argumentTuple != null) {
                AxisPoint argumentPoint = argumentTuple.GetAxisPoint("Argument");
                if(argumentPoint != null) measureAndDimensionInfo.DimensionValues.Add("Argument", GetDataPointPath(argumentPoint));
            }
            AxisPointTuple seriesTuple = GetAxisPointTuple(chartControl, ChartSelectionModeViewModel.Series, point);
            if(seriesTuple != null) {
                AxisPoint seriesPoint = seriesTuple.GetAxisPoint("Series");
                if(seriesPoint != null) measureAndDimensionInfo.DimensionValues.Add("Series", GetDataPointPath(seriesPoint));
            }
            ChartHitInfo hit = chartControl.CalcHitInfo(point);
            ChartSeriesConfigurator configurator;
            if(hit.Series != null && configuratorCache.TryGetValue(((ChartSeriesItem)hit.Series.Tag).Holder, out configurator)) {
                ChartSeriesTemplateViewModel viewModel = configurator.ViewModel;
                measureAndDimensionInfo.Measures.AddRange(viewModel.DataMembers.Distinct());
                return measureAndDimensionInfo;
            }
            return null;
        }
        /// <summary>
        /// With zooming disabled, the zoom the diagram just applied is undone by restoring the old
        /// X and Y ranges, and the event is marked handled. With zooming enabled the zoom stands
        /// unchanged.
        /// </summary>
        public void OnDiagramZoom(ItemEventArgsBase<XYDiagram2DZoomEventArgs> args) {
            if(!ChartViewModel.AxisX.EnableZooming) {
                XYDiagram2D diagram = (XYDiagram2D)args.Sender;
                var originalArgs = args.OriginalEvent;
                diagram.AxisX.ActualVisualRange.SetMinMaxValues(originalArgs.OldXRange.MinValue, originalArgs.OldXRange.MaxValue);
                diagram.AxisY.ActualVisualRange.SetMinMaxValues(originalArgs.OldYRange.MinValue, originalArgs.OldYRange.MaxValue);
                originalArgs.Handled = true;
            }
        }
        /// <summary>
        /// Bound by the view to chart events. Each is set once in the constructor through the
        /// matching Create method.
        /// </summary>
        public ICommand CustomDrawSeriesPointCommand { get; set; }
        public ICommand CustomDrawSeriesCommand { get; set; }
        public ICommand CustomDrawCrosshairCommand { get; set; }
        public ICommand MouseUpCommand { get; set; }
        public ICommand MouseDoubleClickCommand { get; set; }
        public ICommand MouseMoveCommand { get; set; }
        public ICommand MouseLeaveCommand { get; set; }
        public ICommand MouseDownCommand { get; set; }
        public ICommand DiagramZoomCommand { get; set; }

        /// <summary>
        /// Each factory wraps one handler in a typed DelegateCommand. Overriding a factory changes
        /// what the view's event triggers without touching the handler.
        /// </summary>
        protected virtual ICommand CreateCustomDrawSeriesPointCommand() {
            return new DelegateCommand<CustomDrawSeriesPointEventArgs>(
                (args) => OnCustomDrawSeriesPoint(args)
            );
        }
        protected virtual ICommand CreateCustomDrawSeriesCommand() {
            return new DelegateCommand<CustomDrawSeriesEventArgs>(
                (args) => OnCustomDrawSeries(args)
            );
        }
        protected virtual ICommand CreateCustomDrawCrosshairCommand() {
            return new DelegateCommand<CustomDrawCrosshairEventArgs>(
                (args) => OnCustomDrawCrosshair(args)
            );
        }
        protected virtual ICommand CreateMouseUpCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseButtonEventArgs>>(
                (args) => OnChartMouseUp(args)
            );
        }
        protected virtual ICommand CreateMouseDoubleClickCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseButtonEventArgs>>(
                (args) => OnChartMouseDoubleClick(args)
            );
        }
        protected virtual ICommand CreateMouseMoveCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseEventArgs>>(
                (args) => OnChartMouseMove(args)
            );
        }
        protected virtual ICommand CreateMouseLeaveCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseEventArgs>>(
                (args) => OnChartMouseLeave(args)
            );
        }
        protected virtual ICommand CreateMouseDownCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseEventArgs>>(
                (args) => OnChartMouseDown(args)
            );
        }
        protected virtual ICommand CreateDiagramZoomCommand() {
            return new DelegateCommand<ItemEventArgsBase<XYDiagram2DZoomEventArgs>>(
                (args) => OnDiagramZoom(args)
            );
        }
        /// <summary>
        /// Points whose series has no Tag are skipped entirely, including selection rendering. When
        /// a configurator exists and labels have content, it builds two label string sets from the
        /// measure values and display texts. Both are formatted with one pattern whose slots are 0
        /// argument, 1 series, 2 value and 3 percent. The second text is written only when the
        /// chart offers more than one label text. An empty pattern leaves the chart's own label
        /// texts. Selection rendering still runs when no configurator is found.
        /// </summary>
        public virtual void OnCustomDrawSeriesPoint(CustomDrawSeriesPointEventArgs args) {
            if (args.Series.Tag == null)
                return;
            ChartSeriesConfigurator configurator;
            if (configuratorCache.TryGetValue(((ChartSeriesItem)args.Series.Tag).Holder, out configurator)) {
                var viewModel = configurator.ViewModel;
                if (viewModel.PointLabel.ContentType != PointLabelContentTypeEx.None) {
                    var labelText = new ChartPointLabelStrings();
                    var secondLabelText = new ChartPointLabelStrings();
                    // The values and display texts come from the same slice as the crosshair, by
                    // series axis point and then by argument axis point.
                    var rawData = mdData.GetSlice(((ChartSeriesItem)args.Series.Tag).Holder.Point).GetSlice((AxisPoint)args.SeriesPoint.Tag);
                    var values = new object[viewModel.DataMembers.Length];
                    var displayTexts = new string[viewModel.DataMembers.Length];
                    for (int i = 0; i < viewModel.DataMembers.Length; i++) {
                        var measure = mdData.GetMeasureDescriptorByID(viewModel.DataMembers[i]);
                        var measureResult = rawData.GetValue(measure);
                        values[i] = measureResult.Value;
                        displayTexts[i] = measureResult.DisplayText;
                    }
                    SetArgumentString(args.SeriesPoint, labelText, secondLabelText);
                    configurator.SetSeriesName(values, args.Series.Name, labelText, secondLabelText);
                    configurator.SetValueString(values, displayTexts, labelText, secondLabelText);
                    SetPercentString(args.PercentValue, labelText, secondLabelText);
                    var contentsType = viewModel.PointLabel.ContentType;
                    var pattern = ChartLabelsConfigurator.ConstructPattern(contentsType, configurator);
                    if (!string.IsNullOrEmpty(pattern)) {
                        args.LabelsTexts[0] = string.Format(pattern, labelText.Argument, labelText.Series, labelText.Value, labelText.Percent);
                        if (args.LabelsTexts.Length > 1) {
                            args.LabelsTexts[1] = string.Format(pattern, secondLabelText.Argument, secondLabelText.Series, secondLabelText.Value, secondLabelText.Percent);
                        }
                    }
                }
            }
            this.OnInteractivityRendering(args);
        }
        /// <summary>
        /// Series-level selection and highlight apply only in Series mode; the other modes are
        /// handled per point in OnCustomDrawSeriesPoint.
        /// </summary>
        public virtual void OnCustomDrawSeries(CustomDrawSeriesEventArgs args) {
            if (ViewModel.SelectionMode == ChartSelectionModeViewModel.Series) {
                this.OnInteractivityRendering(args);
            }
        }
        /// <summary>
        /// Passing null when interactivity or highlight is disabled makes the matching check return
        /// false. Highlight lightens the color only when the point is not also selected, so the
        /// selection look wins. IsSelected is set through the chart's interactive-element interface
        /// on the event args.
        /// </summary>
        protected void OnInteractivityRendering(CustomDrawSeriesPointEventArgs args) {
            bool isItemSelected = CheckSeriesPointValues(args, IsInteractivityEnabled ? selection : null);
            bool isItemHighlighted = CheckSeriesPointValues(args, IsHighlightEnabled ? highlight : null);
            ((DevExpress.Xpf.Charts.Native.IInteractiveElement)args).IsSelected = isItemSelected;
            if (isItemHighlighted && !isItemSelected) {
                args.DrawOptions.Color = ChangeColorBrightness(args.DrawOptions.Color);
            }
        }
        /// <summary>
        /// Series-level counterpart of the point version, with the same rules: a null list means no
        /// match, and highlight is skipped for a selected series.
        /// </summary>
        protected void OnInteractivityRendering(CustomDrawSeriesEventArgs args) {
            bool isItemSelected = CheckSeriesValues(args, IsInteractivityEnabled ? selection : null);
            bool isItemHighlighted = CheckSeriesValues(args, IsHighlightEnabled ? highlight : null);
            ((DevExpress.Xpf.Charts.Native.IInteractiveElement)args).IsSelected = isItemSelected;
            if (isItemHighlighted && !isItemSelected) {
                args.DrawOptions.Color = ChangeColorBrightness(args.DrawOptions.Color);
            }
        }
        /// <summary>
        /// Moves each color channel 70% of the way toward 255. For R = 100: 100 + 155 × 0.7 =
        /// 208.5, and Convert.ToByte rounds half to even, giving 208. Because A + 255 is at least
        /// 255, the Math.Min always yields an alpha of 255, so the result is fully opaque.
        /// </summary>
        protected Color ChangeColorBrightness(Color color) {
            var diff = 0.7;
            var alpha = Convert.ToByte(Math.Min(color.A + 255, 255));
            var red = Convert.ToByte(color.R + (255 - color.R) * diff);
            var green = Convert.ToByte(color.G + (255 - color.G) * diff);
            var blue = Convert.ToByte(color.B + (255 - color.B) * diff);
            return Color.FromArgb(alpha, red, green, blue);
        }
        /// <summary>
        /// True when any tuple matches this point under the current selection mode. Arguments
        /// compares the point's Tag with the tuple's "Argument" entry, Series compares the series
        /// holder's point with the "Series" entry, and ArgumentsAndSeries needs both to match. A
        /// null or empty list returns false.
        /// </summary>
        protected bool CheckSeriesPointValues(CustomDrawSeriesPointEventArgs e, List<AxisPointTuple> tuples) {
            if (tuples == null)
                return false;
            foreach (var tuple in tuples) {
                AxisPoint seriesAxisPoint = e.Series != null ? ((ChartSeriesItem)e.Series.Tag).Holder.Point : null;
                AxisPoint pointAxisPoint = e.SeriesPoint != null ? (AxisPoint)e.SeriesPoint.Tag : null;
                bool isArgumentsEqual = pointAxisPoint != null && pointAxisPoint.Equals(tuple.GetAxisPoint("Argument"));
                bool isSeriesEqual = seriesAxisPoint != null && seriesAxisPoint.Equals(tuple.GetAxisPoint("Series"));
                if (ViewModel.SelectionMode == ChartSelectionModeViewModel.Arguments && isArgumentsEqual ||
                    ViewModel.SelectionMode == ChartSelectionModeViewModel.Series && isSeriesEqual ||
                    ViewModel.SelectionMode == ChartSelectionModeViewModel.ArgumentsAndSeries && isArgumentsEqual && isSeriesEqual)
                    return true;
            }
            return false;
        }
        /// <summary>
        /// Only the Series mode can match here: the series holder's point must equal some tuple's
        /// "Series" entry. A null or empty list, or any other mode, gives false.
        /// </summary>
        bool CheckSeriesValues(CustomDrawSeriesEventArgs e, List<AxisPointTuple> tuples) {
            if (tuples == null)
                return false;
            foreach (var tuple in tuples) {
                AxisPoint seriesAxisPoint = e.Series != null ? ((ChartSeriesItem)e.Series.Tag).Holder.Point : null;
                bool isSeriesEqual = seriesAxisPoint != null && seriesAxisPoint.Equals(tuple.GetAxisPoint("Series"));
                if (ViewModel.SelectionMode == ChartSelectionModeViewModel.Series && isSeriesEqual)
                    return true;
            }
            return false;
        }
        /// <summary>
        /// The crosshair line is the holder's series name followed directly by the configurator's
        /// value string for the display texts. The holder is expected to be in configuratorCache.
        /// </summary>
        protected virtual string GetCrosshairLabelElementText(Series series, AxisPoint argumentAxisPoint, string[] displayTexts) {
            return ((ChartSeriesItem)series.Tag).Holder.SeriesName + configuratorCache.GetConfigurator(((ChartSeriesItem)series.Tag).Holder).GetCrosshairValueString(displayTexts);
        }
        /// <summary>
        /// DateTime arguments reuse the configured axis label format directly, discrete Arguments
        /// get an empty default format, and every other type gets a numeric format built by
        /// GetNumericFormatViewModel.
        /// </summary>
        protected ValueFormatViewModel CreateValueFormatViewModel(ChartArgumentType argumentType) {
            switch (argumentType) {
                case ChartArgumentType.DateTime:
                    return ChartViewModel.Argument.AxisXLabelFormat;
                case ChartArgumentType.Arguments:
                    return new ValueFormatViewModel();
                default:
                    return new ValueFormatViewModel(GetNumericFormatViewModel());
            }
        }
        /// <summary>
        /// Without a configured numeric format it falls back to Number with precision 2 and the
        /// argument data item's numeric unit. Otherwise it copies the configured settings into a
        /// new object and resolves an Auto unit to the data item's unit, so the configured view
        /// model is left unmodified.
        /// </summary>
        protected NumericFormatViewModel GetNumericFormatViewModel() {
            NumericFormatViewModel numericFormatViewModel = ChartViewModel.Argument.AxisXLabelFormat == null ? null : ChartViewModel.Argument.AxisXLabelFormat.NumericFormat;
            if (numericFormatViewModel == null)
                return new NumericFormatViewModel(NumericFormatType.Number, 2, dataController.GetArgumentDataItemNumericUnit(), false, false, 0, string.Empty);
            return new NumericFormatViewModel() { 
                FormatType = numericFormatViewModel.FormatType, 
                Precision = numericFormatViewModel.Precision,
                Unit = numericFormatViewModel.Unit == DataItemNumericUnit.Auto ? dataController.GetArgumentDataItemNumericUnit() : numericFormatViewModel.Unit,
                IncludeGroupSeparator = numericFormatViewModel.IncludeGroupSeparator,
                ForcePlusSign = numericFormatViewModel.ForcePlusSign,
                SignificantDigits = numericFormatViewModel.SignificantDigits,
                CurrencyCulture = numericFormatViewModel.CurrencyCulture
            };
        }
        /// <summary>
        /// Virtual so a subclass can supply its own controller. OnDataLoaded casts the result to
        /// AxesChartViewerDataController, so a replacement must derive from that type.
        /// </summary>
        protected virtual ChartViewerDataControllerBase CreateDataController(MultiDimensionalData mdData, ChartSeriesConfiguratorCache configuratorCache, Dictionary<string, System.Collections.IList> drillDownState, bool isDesignMode) {
            return ChartViewerDataControllerFactory.CreateInstance(
                                                ChartViewModel, mdData,
                                                configuratorCache,
                                                drillDownState,
                                                isDesignMode);
        }
        protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
            return XpfDataService.GetDashboardItemData(state);
        }
        /// <summary>
        /// Every collection and the configurator cache are cleared first, so nothing from the
        /// previous data survives even when the new data is null or empty. An empty controller
        /// returns early, which also skips the crosshair options, the overlap options and the
        /// suppressInteractivity reset at the end of the method.
        /// </summary>
        protected override void OnDataLoaded(DashboardItemDataInfo result) {
            configuratorCache.Clear();
            panesList.Clear();
            seriesList.Clear();
            legendItems.Clear();
            axesYList.Clear();
            panesVisibility.Clear();
            mdData = result.MDData;
            if (mdData != null) {
                // Passes the current drill-down state, and false for design mode.
                dataController = (AxesChartViewerDataController)CreateDataController(mdData, configuratorCache, GetDrillDownState(), false);
                if (dataController.IsEmpty)
                    return;
                // Series axis points are computed once and shared by every pane. Each pane creates
                // one series per template per series point; two templates and three series points
                // make six series in that pane.
                IEnumerable<AxisPoint> seriesPoints = dataController.GetSeriesAxisPoints(ChartViewModel.SummarySeriesMember);
                // Y-axis spacing uses the opposite constants from GridSpacing: 50 when rotated and
                // 30 otherwise.
                var gridSpacing = ChartViewModel.Rotated ? HorizontalGridSpacing : VerticalGridSpacing;
                foreach (ChartPaneViewModel paneViewModel in ChartViewModel.Panes) {
                    // Unnamed panes fall back to "Pane", so several unnamed panes share that name.
                    string paneId = !string.IsNullOrEmpty(paneViewModel.Name) ? paneViewModel.Name : "Pane";
                    var panelWpf = new PaneViewModelXpf() {
                        Name = paneId,
                        Alignment = ChartViewModel.Rotated ? ScrollBarAlignment.Far : ScrollBarAlignment.Near
                    };
                    panesList.Add(panelWpf);
                    var primaryAxisYViewModel = new AxisYViewModelXpf();
                    primaryAxisYViewModel.ViewModel = paneViewModel.PrimaryAxisY;
                    // A non-logarithmic axis still gets base 2 so the property always holds a
                    // number.
                    primaryAxisYViewModel.LogarithmicBase = paneViewModel.PrimaryAxisY.Logarithmic ? paneViewModel.PrimaryAxisY.LogarithmicBase : 2;
                    primaryAxisYViewModel.Alignment = AxisAlignment.Near;
                    primaryAxisYViewModel.TitleVisible = paneViewModel.PrimaryAxisY.Title != null;
                    primaryAxisYViewModel.Title = paneViewModel.PrimaryAxisY.Title;
                    primaryAxisYViewModel.GridSpacing = gridSpacing;
                    axesYList.Add(primaryAxisYViewModel);
                    // Stays null for panes without a secondary axis; series marked
                    // PlotOnSecondaryAxis in such a pane are then given a null axis.
                    AxisYViewModelXpf secondaryAxisYViewModel = null;
                    if (paneViewModel.SecondaryAxisY != null) {
                        secondaryAxisYViewModel = new AxisYViewModelXpf();
                        secondaryAxisYViewModel.ViewModel = paneViewModel.SecondaryAxisY;
                        secondaryAxisYViewModel.LogarithmicBase = paneViewModel.SecondaryAxisY.Logarithmic ? paneViewModel.SecondaryAxisY.LogarithmicBase : 2;
                        secondaryAxisYViewModel.Alignment = AxisAlignment.Far;
                        secondaryAxisYViewModel.TitleVisible = paneViewModel.SecondaryAxisY.Title != null;
                        secondaryAxisYViewModel.Title = paneViewModel.SecondaryAxisY.Title;
                        secondaryAxisYViewModel.GridSpacing = gridSpacing;
                        axesYList.Add(secondaryAxisYViewModel);
                    }
                    // These item-wide properties are set inside the pane loop. Their inputs depend
                    // only on item-level settings, so each pass writes the same values. The
                    // argument scale is qualitative only for an unordered discrete argument, and a
                    // qualitative scale turns AutoGrid off in whichever date-time options are
                    // chosen.
                    if (ChartViewModel.Argument != null) {
                        ArgumentQualitativeScale = dataController.ArgumentType == ChartArgumentType.Arguments && !ChartViewModel.Argument.IsOrderedDiscrete;
                        if (ChartViewModel.Argument.IsContinuousDateTimeScale)
                            ScaleOptions = new ContinuousDateTimeScaleOptions() {
                                AutoGrid = !ArgumentQualitativeScale,
                            };
                        else
                            ScaleOptions = new ManualDateTimeScaleOptions() {
                                MeasureUnit = GetMeasureUnit(),
                                AggregateFunction = AggregateFunction.None,
                                AutoGrid = !ArgumentQualitativeScale,
                            };
                    }
                    else {
                        ScaleOptions = new AutomaticDateTimeScaleOptions();
                    }
                    // Freezes the scale options when the object reports that it can be frozen.
                    ScaleOptions.If(x => x.CanFreeze).Do(x => x.Freeze());
                    // Both flags start true and are ANDed per template. A pane with no templates
                    // keeps both true and so gets the percent formatter.
                    bool onlyPercentValues = true, onlyScientificValues = true;
                    foreach (ChartSeriesTemplateViewModel seriesViewModel in paneViewModel.SeriesTemplates) {
                        var configurator = ChartSeriesConfigurator.CreateInstance(seriesViewModel, ArgumentDataMember, IgnoreEmptyArgument);
                        // Pie, full-stacked bar, radar and full-stacked area count as percent-only
                        // along with templates that report only percent values.
                        onlyPercentValues &= seriesViewModel.OnlyPercentValues ||
                                             seriesViewModel.SeriesType == ChartSeriesViewModelType.Pie ||
                                             seriesViewModel.SeriesType == ChartSeriesViewModelType.FullStackedBar ||
                                             seriesViewModel.SeriesType == ChartSeriesViewModelType.Radar ||
                                             seriesViewModel.SeriesType == ChartSeriesViewModelType.FullStackedArea;
                        onlyScientificValues &= seriesViewModel.OnlyScientificValues;
                        foreach (AxisPoint point in seriesPoints) {
                            var seriesName = GetSeriesName(dataController, seriesViewModel, point, paneViewModel.SpecifySeriesTitlesWithSeriesName);
                            var series = new ChartSeriesItem(panelWpf,
                                                             seriesViewModel.PlotOnSecondaryAxis ? secondaryAxisYViewModel : primaryAxisYViewModel,
                                                             seriesViewModel.SeriesType);
                            series.ArgumentDataMember = ArgumentDataMember;
                            // Series read their point colors from the "XPFColor" column; the color
                            // property descriptor is added to each series data source below.
                            series.ColorDataMember = "XPFColor";
                            series.ValueDataMembers.AddRange(seriesViewModel.DataMembers);
                            series.Name = seriesName;
                            series.MarkerVisible = seriesViewModel.ShowPointMarkers;
                            series.DataFilters.AddRange(ConfigureDataFilters(seriesViewModel));
                            // Only the three Gantt types show in the chart's built-in legend; the
                            // other series are represented through LegendItems built in
                            // SetLegendAlignment.
                            series.ShowInLegend = seriesViewModel.SeriesType == ChartSeriesViewModelType.StackedGanttBar ||
                                                  seriesViewModel.SeriesType == ChartSeriesViewModelType.GanttBar ||
                                                  seriesViewModel.SeriesType == ChartSeriesViewModelType.FullStackedGanttBar;
                            // Labels are on when they are explicitly shown or when a content type
                            // is set. Bar and bubble series then take an inside or outside
                            // position, and every labelled series gets an overlap mode and a text
                            // orientation.
                            series.LabelsVisibility = seriesViewModel.PointLabel != null &&
                                                      (seriesViewModel.PointLabel.ShowPointLabels ||
                                                       seriesViewModel.PointLabel.ContentType != PointLabelContentTypeEx.None);
                            if (series.LabelsVisibility) {
                                if (series.SeriesType == ChartSeriesViewModelType.Bar) {
                                    series.BarLabelPosition = seriesViewModel.PointLabel.Position == PointLabelPosition.Inside ? DevExpress.Xpf.Charts.Bar2DLabelPosition.Center : DevExpress.Xpf.Charts.Bar2DLabelPosition.Outside;
                                    series.BarShowForZeroValues = seriesViewModel.PointLabel.ShowForZeroValues;
                                }
                                if (series.SeriesType == ChartSeriesViewModelType.Bubble) {
                                    series.BubbleLabelPosition = seriesViewModel.PointLabel.Position == PointLabelPosition.Inside ? Bubble2DLabelPosition.Center : Bubble2DLabelPosition.Outside;
                                }
                                series.LabelsResolveOverlappingMode = ToResolveOverlappingMode(seriesViewModel.PointLabel.OverlappingMode);
                                series.TextOrientation = ToTextOrientation(seriesViewModel.PointLabel.Orientation);
                            }
                            // The holder is the key shared by the series, the configurator cache
                            // and the data source. ValueDataMember takes the first data member, so
                            // each template needs at least one member.
                            XPFSeriesHolder holder = new XPFSeriesHolder() {
                                Point = point,
                                AxisY = null,
                                ValueDataMember = series.ValueDataMembers[0],
                                ViewModel = seriesViewModel,
                                SeriesName = series.Name
                            };
                            series.Holder = holder;
                            // A new holder is created for every series, so the cache keys are
                            // distinct.
                            configuratorCache.Add(holder, configurator);
                            ChartMultiDimensionalDataSourceBase data = dataController.GetDataSourceXPF(holder, seriesViewModel);
                            data.Properties.Add(new ChartColorXPFPropertyDescriptor(data));
                            series.SeriesData = data;
                            bool isGanntSeries = series.SeriesType == ChartSeriesViewModelType.GanttBar ||
                                                 series.SeriesType == ChartSeriesViewModelType.StackedGanttBar ||
                                                 series.SeriesType == ChartSeriesViewModelType.FullStackedGanttBar;
                            // Gantt series keep the chart's default coloring. Every other series
                            // is painted with its data source's first argument color, and
                            // isColorable is passed through to ColorHelper.FromColor.
                            if (!isGanntSeries) {
                                System.Drawing.Color color = data.GetFirstArgumentColor();
                                bool isColorable = series.SeriesType == ChartSeriesViewModelType.StepLine ||
                                                   series.SeriesType == ChartSeriesViewModelType.Line ||
                                                   series.SeriesType == ChartSeriesViewModelType.Point ||
                                                   series.SeriesType == ChartSeriesViewModelType.SplineLine ||
                                                   series.SeriesType == ChartSeriesViewModelType.Bubble;
                                var brush = new SolidColorBrush(ColorHelper.FromColor(color, isColorable));
                                brush.Freeze();
                                series.Color = brush;
                            }
                            seriesList.Add(series);
                        }
                    }
                    // Precedence is percent, then scientific, then the plain formatter, and the
                    // chosen formatter is applied to both Y axes of the pane.
                    if (onlyPercentValues) {
                        primaryAxisYViewModel.Formatter = new PercentAxisFormatter();
                        if (secondaryAxisYViewModel != null)
                            secondaryAxisYViewModel.Formatter = new PercentAxisFormatter();
                    }
                    else if (onlyScientificValues) {
                        primaryAxisYViewModel.Formatter = new ScientificAxisFormatter();
                        if (secondaryAxisYViewModel != null)
                            secondaryAxisYViewModel.Formatter = new ScientificAxisFormatter();
                    }
                    else {
                        primaryAxisYViewModel.Formatter = new AxisFormatter();
                        if (secondaryAxisYViewModel != null)
                            secondaryAxisYViewModel.Formatter = new AxisFormatter();
                    }
                }
                // DefaultPane is null when the view model has no panes.
                DefaultPane = Panes.FirstOrDefault();
                // The visible-point limit is measured on the first series only. For a limit of 10
                // and 25 rows, the maximum becomes the argument of row index 9. When the data does
                // not exceed the limit, the value from an earlier load is left as it was.
                if (ChartViewModel.AxisX.LimitVisiblePoints && seriesList.Count > 0) {
                    var data = seriesList[0].SeriesData;
                    if (data.Count > ChartViewModel.AxisX.VisiblePointsCount) {
                        var descriptor = data.Properties[ArgumentDataMember];
                        AxisXVisualRangeMaxValue = descriptor.GetValue(data[ChartViewModel.AxisX.VisiblePointsCount - 1]);
                    }
                }
                // A missing title becomes an empty string. Whether it shows is governed by
                // AxisXTitleVisible.
                AxisXTitle = ChartViewModel.AxisX.Title != null ? ChartViewModel.AxisX.Title : string.Empty;
                // Built through the virtual factory and then handed the new controller. The
                // formatter wraps the cached Formatter property.
                AxisXFormatter = CreateAxisXFormatter();
                AxisXFormatter.DataController = dataController;
                SetLegendAlignment(ChartViewModel.Legend);
                // Every pane is first listed as hidden, then one more entry marks a single pane
                // visible: the first pane when rotated, the last otherwise. Panes A and B,
                // unrotated, give (A, false), (B, false), (B, true). This indexing needs at least
                // one pane.
                foreach (var pane in Panes) {
                    panesVisibility.Add(new VisibilityInPaneItem() { Pane = pane, Visible = false });
                }
                panesVisibility.Add(new VisibilityInPaneItem() { Pane = panesList[ViewModel.Rotated ? 0 : panesList.Count - 1], Visible = true });
            }
            // These run even when the load brought no data, so the options reflect the current
            // ArgumentQualitativeScale value.
            CrosshairOptions = CreateCrosshairOptions();
            AxisXLabelResolveOverlappingOptions = CreateAxisXLabelResolveOverlappingOptions();
            suppressInteractivity = false;
        }

        /// <summary>
        /// Hide maps to hiding overlapped labels and None to no resolving. Any other mode uses the
        /// chart's default resolving.
        /// </summary>
        ResolveOverlappingMode ToResolveOverlappingMode(PointLabelOverlappingMode overlappingMode) {
            switch (overlappingMode) {
                case PointLabelOverlappingMode.Hide:
                    return ResolveOverlappingMode.HideOverlapped;
                case PointLabelOverlappingMode.None:
                    return ResolveOverlappingMode.None;
                default:
                    return ResolveOverlappingMode.Default;
            }
        }
        /// <summary>
        /// RotateRight becomes bottom-to-top text and RotateLeft top-to-bottom. Every other value
        /// is horizontal.
        /// </summary>
        TextOrientation ToTextOrientation(PointLabelOrientation orientation) {
            switch (orientation) {
                case PointLabelOrientation.RotateRight:
                    return Xpf.Charts.TextOrientation.BottomToTop;
                case PointLabelOrientation.RotateLeft:
                    return Xpf.Charts.TextOrientation.TopToBottom;
                default:
                    return Xpf.Charts.TextOrientation.Horizontal;
            }
        }

        /// <summary>
        /// Maps the argument's presentation unit onto the chart's date-time measure unit. Day, and
        /// any unit not listed, maps to Day.
        /// </summary>
        DateTimeMeasureUnit GetMeasureUnit() {
            switch(ChartViewModel.Argument.DateTimePresentationUnit) {
                case DateTimePresentationUnit.Year:
                    return DateTimeMeasureUnit.Year;
                case DateTimePresentationUnit.Week:
                    return DateTimeMeasureUnit.Week;
                case DateTimePresentationUnit.Quarter:
                    return DateTimeMeasureUnit.Quarter;
                case DateTimePresentationUnit.Month:
                    return DateTimeMeasureUnit.Month;
                case DateTimePresentationUnit.Hour:
                    return DateTimeMeasureUnit.Hour;
                case DateTimePresentationUnit.Minute:
                    return DateTimeMeasureUnit.Minute;
                case DateTimePresentationUnit.Second:
                    return DateTimeMeasureUnit.Second;
                default: return DateTimeMeasureUnit.Day;
            }
        }
        /// <summary>
        /// Staggering and rotating overlapped axis labels are allowed only on a qualitative
        /// argument scale.
        /// </summary>
        AxisLabelResolveOverlappingOptions CreateAxisXLabelResolveOverlappingOptions() {
            return new AxisLabelResolveOverlappingOptions() {
                AllowStagger = ArgumentQualitativeScale,
                AllowRotate = ArgumentQualitativeScale,
            };
        }
        /// <summary>
        /// Builds row filters for one series. When IgnoreEmptyArgument is set, rows whose argument
        /// column equals a fixed string constant are dropped. When the template ignores empty
        /// points and its first data member is named, rows with a null value in that member are
        /// dropped. Reading DataMembers[0] needs at least one member.
        /// </summary>
        IList<DataFilter> ConfigureDataFilters(ChartSeriesTemplateViewModel seriesViewModel) {
            var dataFilterCollection = new List<DataFilter>();
            if(IgnoreEmptyArgument) {
                dataFilterCollection.Add(new DataFilter() {
                    Condition = DataFilterCondition.NotEqual,
                    ColumnName = ArgumentDataMember,
                    DataType = typeof(string),
                    Value = "D86D8A6C-0D87-4CA4-9C15-3356A83699B5"
                });
            }
            if(seriesViewModel.IgnoreEmptyPoints && !string.IsNullOrEmpty(seriesViewModel.DataMembers[0])) {
                dataFilterCollection.Add(new DataFilter() {
                    Condition = DataFilterCondition.NotEqual,
                    ColumnName = seriesViewModel.DataMembers[0],
                    DataType = typeof(object),
                    Value = null
                });
            }
            return dataFilterCollection;
        }
        /// <summary>
        /// The argument line, group headers and point highlighting are turned off. Header text is
        /// written per element in OnCustomDrawCrosshair instead.
        /// </summary>
        protected virtual CrosshairOptions CreateCrosshairOptions() {
            return new CrosshairOptions() { ShowArgumentLine = false, ShowGroupHeaders = false, HighlightPoints = false, CrosshairLabelMode = this.CrosshairLabelMode };
        }
        /// <summary>
        /// Replaces the contents rather than the list, so the reference returned by SelectedItems
        /// stays current, and then asks for a repaint.
        /// </summary>
        protected override void SetSelection(List<AxisPointTuple> values) {
            selection.Clear();
            selection.AddRange(values);
            InvalidateRendering();
        }

        /// <summary>
        /// Without a registered IChartInvalidateService the request is dropped and the chart
        /// repaints only on its own.
        /// </summary>
        void InvalidateRendering() {
            IChartInvalidateService invalidateService = this.GetService<IChartInvalidateService>();
            if (invalidateService != null)
                invalidateService.Invalidate();
        }
        /// <summary>
        /// Virtual so a subclass can change the X-axis label formatting. OnDataLoaded sets the data
        /// controller on whatever this returns.
        /// </summary>
        protected virtual AxisFormatterBase CreateAxisXFormatter() {
            return new AxisXArgumentFormatter(this.Formatter);
        }
        /// <summary>
        /// Legend items are built only when the legend is visible, but the position and orientation
        /// are set either way. Inside positions use Top and Bottom. Outside horizontal positions
        /// use TopOutside and BottomOutside, and outside vertical positions use LeftOutside and
        /// RightOutside. A position not listed in a switch leaves the previous values unchanged.
        /// </summary>
        void SetLegendAlignment(ChartLegendViewModel legend) {
            if (legend.Visible) {
                // Each legend entry is a display text and a color from the data controller,
                // converted to a frozen WPF brush.
                IList<Tuple<string, System.Drawing.Color>> seriesInfoList = dataController.GetLegendInfo();
                foreach (Tuple<string, System.Drawing.Color> info in seriesInfoList) {
                    var brush = new SolidColorBrush(ColorHelper.FromColor(info.Item2));
                    brush.Freeze();
                    legendItems.Add(new LegendItem() { Text = info.Item1, Color = brush });
                }
            }
            if (legend.IsInsideDiagram) {
                switch (legend.InsidePosition) {
                    case ChartLegendInsidePosition.TopLeftHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.TopCenterHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.TopRightHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.BottomLeftHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.BottomCenterHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.BottomRightHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendInsidePosition.TopLeftVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendInsidePosition.TopCenterVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendInsidePosition.TopRightVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendInsidePosition.BottomLeftVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendInsidePosition.BottomCenterVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendInsidePosition.BottomRightVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                }
            }
            else {
                // The outside switch has no center-vertical cases, so those positions keep the
                // previous alignment values.
                switch (legend.OutsidePosition) {
                    case ChartLegendOutsidePosition.TopLeftHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.TopOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.TopCenterHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.TopOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.TopRightHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.TopOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.BottomLeftHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Left;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.BottomOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.BottomCenterHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Center;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.BottomOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.BottomRightHorizontal:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.Right;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.BottomOutside;
                        LegendViewModel.Orientation = Orientation.Horizontal;
                        break;
                    case ChartLegendOutsidePosition.TopLeftVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.LeftOutside;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendOutsidePosition.TopRightVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.RightOutside;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Top;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendOutsidePosition.BottomLeftVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.LeftOutside;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                    case ChartLegendOutsidePosition.BottomRightVertical:
                        LegendViewModel.HorizontalPosition = DevExpress.Xpf.Charts.HorizontalPosition.RightOutside;
                        LegendViewModel.VerticalPosition = DevExpress.Xpf.Charts.VerticalPosition.Bottom;
                        LegendViewModel.Orientation = Orientation.Vertical;
                        break;
                }
            }
            // A shown legend yields null, leaving the chart default in effect, and a hidden legend
            // forces false.
            LegendViewModel.Visible = legend.Visible ? (Nullable<bool>)null : false;
        }
        /// <summary>
        /// Without an argument color dimension, every point takes the series' first argument color
        /// with the same colorable rule as the series brush, so crosshair markers match the drawn
        /// series. With that dimension, the color is looked up per point from the holder and the
        /// point's axis point.
        /// </summary>
        Color GetPointColor(Series series, SeriesPoint seriesPoint) {
            System.Drawing.Color color = System.Drawing.Color.Empty;
            if(ChartViewModel.ArgumentColorDimension == null) {
                color = ((ChartMultiDimensionalDataSourceBase)series.DataSource).GetFirstArgumentColor();
                ChartSeriesViewModelType type = ((ChartSeriesItem)series.Tag).Holder.ViewModel.SeriesType;
                bool isColorable = type == ChartSeriesViewModelType.StepLine ||
                           type == ChartSeriesViewModelType.Line ||
                           type == ChartSeriesViewModelType.Point ||
                           type == ChartSeriesViewModelType.SplineLine ||
                           type == ChartSeriesViewModelType.Bubble;
                return ColorHelper.FromColor(color, isColorable); 
            }
            return ColorHelper.FromColor(dataController.GetColor(((ChartSeriesItem)series.Tag).Holder, (AxisPoint)seriesPoint.Tag, seriesPoint.Tag));   
        }
        /// <summary>
        /// With a series member, the name is the root path display texts joined by " - ", so
        /// ["North", "Retail"] gives "North - Retail". Without one, the name is the template name,
        /// or "Series" when that is empty. When the pane asks for it, " - " and the template name
        /// are appended, giving "North - Retail - Sales".
        /// </summary>
        string GetSeriesName(AxesChartViewerDataController dataController, ChartSeriesTemplateViewModel seriesViewModel, AxisPoint axisPoint, bool specifySeriesTitleWithSeriesName) {
            string name;
            if (ChartViewModel.SummarySeriesMember != null)
                name = string.Join(" - ", dataController.GetRootPathDisplayTexts(axisPoint));
            else
                name = string.IsNullOrEmpty(seriesViewModel.Name) ? "Series" : seriesViewModel.Name;
            if (specifySeriesTitleWithSeriesName)
                name = string.Format("{0} - {1}", name, seriesViewModel.Name);
            return name;
        }
        /// <summary>
        /// Discrete arguments get their display text from the data controller, and the other types
        /// go through Formatter. The same text is written into both label sets.
        /// </summary>
        void SetArgumentString(SeriesPoint seriesPoint, ChartPointLabelStrings firstLabel, ChartPointLabelStrings secondLabel) {
            object argument = GetSeriesPointArgument(seriesPoint);
            string argumentText = ArgumentType == ChartArgumentType.Arguments ? dataController.GetArgumentDisplayText(argument) : Formatter.Format(argument);
            firstLabel.Argument = argumentText;
            secondLabel.Argument = argumentText;
        }
        /// <summary>
        /// The chart's percent value is formatted once and shared by both label sets.
        /// </summary>
        void SetPercentString(object value, ChartPointLabelStrings firstLabel, ChartPointLabelStrings secondLabel) {
            string result = percentFormatter.Format(value);
            firstLabel.Percent = result;
            secondLabel.Percent = result;
        }
        /// <summary>
        /// Picks the series-point property that matches the argument type. All four numeric types
        /// share NumericalArgument, and discrete or unknown types use the plain Argument.
        /// </summary>
        object GetSeriesPointArgument(SeriesPoint point) {
            switch(ArgumentType) {
                case ChartArgumentType.DateTime:
                    return point.DateTimeArgument;
                case ChartArgumentType.Integer:
                case ChartArgumentType.Decimal:
                case ChartArgumentType.Float:
                case ChartArgumentType.Double:
                    return point.NumericalArgument;
                case ChartArgumentType.Arguments:
                default:
                    return point.Argument;
            }
        }
        /// <summary>
        /// Returns the shared list of chart options used for PDF export.
        /// </summary>
        public override IList<string> GetPdfProperties() {
            return PdfPropertiesContainer.ExportToPdfChartOptions;
        }
    }
}
