/*
 * Turns one map dashboard item's shape geometry and multidimensional data into WPF map layers,
 * legends, colorizers and tooltips, and turns clicks on the map back into axis points for master
 * filtering. Full loads arrive in OnDataLoaded, which calls CompleteDataUpdate to rebuild shapes,
 * colorizers, the point, bubble and pie layers, shape titles and legend visibility. Resize and pan
 * or zoom events are debounced by two 500 ms dispatcher timers. When clustering is on, a settled
 * viewport whose center moved more than a few pixels triggers a CenterOnly request that refreshes
 * only the point, bubble and pie layers. The map control is captured on the first SizeChanged
 * event, and the mouse, key and viewport handlers all use it.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;
    using System.Linq;
    using System.Linq.Expressions;
    using System.Windows;
    using System.Windows.Input;
    using System.Windows.Media;
    using System.Windows.Threading;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.Localization;
    using DevExpress.DashboardCommon.Native;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;
    using DevExpress.DashboardCommon.ViewerData;
    using DevExpress.DataAccess.Native.Data;
    using DevExpress.Map;
    using DevExpress.Map.Native;
    using DevExpress.Mvvm;
    using DevExpress.Mvvm.Native;
    using DevExpress.Mvvm.POCO;
    using DevExpress.Utils;
    using DevExpress.Xpf.Dashboard;
    using DevExpress.Xpf.Dashboard.Themes;
    using DevExpress.Xpf.Map;
    using DevExpress.Xpf.Utils;
    using DevExpress.DashboardWpf;
    using DevExpress.DashboardWpf.Internal;
    using DevExpress.DashboardCommon.Printing;
    using DevExpress.DashboardCommon.Viewer;
    using DevExpress.DashboardCommon.ViewModel;
    using DevExpress.DashboardCommon.Service;
    public partial class MapItemViewModelXpf : BaseDashboardItemViewModelXpf, IMapResourceSearcher {
        #region static
        /// <summary>
        /// Number of evenly spaced size stops built for weighted bubbles by GetRangeStops. For
        /// weights from 10 to 50 this gives 10, 20, 30 and 40.
        /// </summary>
        const int BubbleWeightRangeStopCount = 4;
        /// <summary>
        /// Threshold in screen pixels used by CheckCenterPointOffset. The map center must move more
        /// than this on either axis before a new client viewport is recorded and data is requested
        /// again.
        /// </summary>
        const int CenterPointAvailableOffset = 5;
        /// <summary>
        /// Maximum bubble size used when the bubble model has no weight measure. Weighted bubbles
        /// use MaxBubbleSizeDefault instead.
        /// </summary>
        const int ClusteredBubbleSize = 40;
        /// <summary>
        /// Name of the shape attribute holding the integer DeltaColorType that the delta colorizer
        /// reads. It is written only when the indicator gives a color other than None.
        /// </summary>
        const string DeltaColorAttributeName = "DeltaColor";
        /// <summary>
        /// Name of the attribute added by UpdateLabelAttribute. GetShapeTitleAttributeName returns
        /// it when the summary value is shown in shape titles, so titles show the combined label
        /// instead of the plain title attribute.
        /// </summary>
        const string IncludeSummaryValueShapeTitleAttributeName = "LabelAttribute";
        /// <summary>
        /// Combines the shape's title and its summary value on two lines. For example, "Texas" and
        /// "$1.2M" become "Texas", a line break, then "$1.2M".
        /// </summary>
        const string LabelFormatPattern = "{0}\r\n{1}";
        const int MaxBubbleSizeDefault = 60;
        const int MaxClusteredBubbleSize = 60;
        const int PieValueRangeStopCount = 4;
        /// <summary>
        /// Shape attribute carrying the unique dimension value of a data-bound choropleth shape.
        /// Hit testing, CancelSelection and SetSelection all rely on its presence and value.
        /// </summary>
        const string SelectionAttributeName = "Selection";
        /// <summary>
        /// Caption-and-value layout used for every measure line in the tooltips, for example
        /// "Sales: 100".
        /// </summary>
        const string ToolTipPattern = "{0}: {1}";
        #endregion
        /// <summary>
        /// Subtracted from the fitted zoom level in SetInitialViewport when the model asks for
        /// viewer paddings, so the designed region is shown slightly zoomed out.
        /// </summary>
        const double ZoomPadding = 0.1;
        /// <summary>
        /// Starting zoom level. OnSizeChanged also treats a zoom still equal to this value,
        /// together with an unset center, as a map that has not been positioned yet.
        /// </summary>
        const double DefaultZoom = 1;
        readonly MapColorizerViewModelXpf colorizer;
        /// <summary>
        /// Client width and height from the latest SizeChanged event. They are used for zoom
        /// fitting and as the clusterization client size, and stay 0 until the first resize.
        /// </summary>
        double clientHeigth;
        /// <summary>
        /// The viewport the user last settled on, recorded only after the center moved beyond the
        /// offset threshold. Null means the designed initial extent is in effect; InitialExtent
        /// resets it, and CanInitialExtent depends on it.
        /// </summary>
        XpfMapViewport clientViewport;
        double clientWidth;
        /// <summary>
        /// Set from the sender of the first SizeChanged event and null before that. While it is
        /// null, IsCompleteDataNeeded reports true.
        /// </summary>
        MapControl mapControl;
        /// <summary>
        /// Debounce timer for resizes. Each resize restarts it, and its tick issues one data
        /// request.
        /// </summary>
        DispatcherTimer sizeChangedTimer;
        /// <summary>
        /// Viewport corners captured by OnViewportChanged. RaiseFileLayerViewportChanged combines
        /// them with the control's current center when the viewport timer fires.
        /// </summary>
        GeoPoint TempBottomRight;
        GeoPoint TempTopLeft;
        /// <summary>
        /// Debounce timer for pan and zoom. OnViewportChanged restarts it, and
        /// RaiseFileLayerViewportChanged stops it again.
        /// </summary>
        DispatcherTimer viewportChangedTimer;
        /// <summary>
        /// Shape geometry stored by Update. Every full data update rebuilds the shape layer from
        /// it, so attributes added by the colorizers start from a fresh copy.
        /// </summary>
        MapShapeItem[] geometry;
        /// <summary>
        /// Cached clusterization request. It is null until first computed, and it stays null when
        /// the model is not a clustered geo-point model. LoadDataCore prefers it over building a
        /// new one.
        /// </summary>
        MapClusterizationRequestInfo clusterizationInfo;
        /// <summary>
        /// Last full, non CenterOnly result. It is exposed through CompleteItemData, and partial
        /// updates leave it untouched.
        /// </summary>
        DashboardItemDataInfo completeItemData;
        #region Properties
        protected override bool IsVisualInteractivitySupported { get { return true; } }
        /// <summary>
        /// Complete data is requested only until the map control has been captured on the first
        /// resize.
        /// </summary>
        protected override bool IsCompleteDataNeeded { get { return mapControl == null; } }
        protected override DashboardItemDataInfo CompleteItemData { get { return completeItemData; } }
        public virtual double ZoomLevel { get; set; }
        public virtual GeoPoint CenterPoint { get; set; }
        /// <summary>
        /// The initial extent button and navigation are both hidden when the model locks
        /// navigation.
        /// </summary>
        public override bool IsInitialExtentButtonVisible { get { return !ViewModel.LockNavigation; } }
        public MapColorizerViewModelXpf Colorizer { get { return colorizer; } }
        public override DashboardItemType ItemType { get { return DashboardItemType.Map; } }
        public bool EnableNavigation { get { return !ViewModel.LockNavigation; } }
        public ObservableCollection<MapLayerViewModelXpf> Layers { get; private set; }
        public ObservableCollection<MapLegendViewModelXpf> Legends { get; private set; }
        public ICommand CustomizeMapItemCommand { get; protected set; }
        public virtual IList<TooltipItem> ToolTipItems { get; set; }
        protected virtual IMapControlToolTipService ToolTipService { get { return null; } }
        /// <summary>
        /// Built only for choropleth models at the start of CompleteDataUpdate. The choropleth
        /// colorizer, tooltip and legend formatter code reads it, so it must exist before those
        /// run.
        /// </summary>
        ChoroplethMapViewerDataController DataController { get; set; }
        public BubbleLayerViewModelXpf BubbleLayerViewModel { get; set; }
        ClusteredGeoPointLayerViewModelXpf ClusteredGeoPointLayerViewModel { get; set; }
        public DashboardsLayerViewModelXpf DashboardsLayerViewModel { get; set; }
        public GeoPointLayerViewModelXpf GeoPointLayerViewModel { get; set; }
        PieLayerViewModelXpf PieLayerViewModel { get; set; }
        DashboardColorListLegend DashboardColorListLegend { get; set; }
        DashboardColorScaleLegend DashboardColorScaleLegend { get; set; }
        BubbleColorListLegend BubbleColorListLegend { get; set; }
        BubbleColorScaleLegend BubbleColorScaleLegend { get; set; }
        BubbleSizeLegend BubbleSizeLegend { get; set; }
        PieColorListLegend PieColorListLegend { get; set; }
        PieColorScale PieColorScale { get; set; }
        PieSizeLegend PieSizeLegend { get; set; }
        /// <summary>
        /// Narrows the base item view model to the map model. The type checks below then split it
        /// into choropleth, geo-point, bubble and pie variants.
        /// </summary>
        public new MapDashboardItemViewModel ViewModel { get { return (MapDashboardItemViewModel)ItemViewModel; } }
        #endregion
        /// <summary>
        /// Creates the five layer view models and eight legend view models once and keeps them for
        /// the item's lifetime. Data updates only replace their contents. The timers are created
        /// here but not started or subscribed.
        /// </summary>
        public MapItemViewModelXpf(object parent, string itemName)
            : base(parent, itemName) {
            this.sizeChangedTimer = new DispatcherTimer { Interval = TimeSpan.FromMilliseconds(500) };
            this.viewportChangedTimer = new DispatcherTimer { Interval = TimeSpan.FromMilliseconds(500) };
            colorizer = ViewModelSource.Create(() => new MapColorizerViewModelXpf(this));
            DashboardsLayerViewModel = ViewModelSource.Create(() => new DashboardsLayerViewModelXpf(this));
            BubbleLayerViewModel = ViewModelSource.Create(() => new BubbleLayerViewModelXpf(this));
            GeoPointLayerViewModel = ViewModelSource.Create(() => new GeoPointLayerViewModelXpf(this));
            ClusteredGeoPointLayerViewModel = ViewModelSource.Create(() => new ClusteredGeoPointLayerViewModelXpf(this));
            PieLayerViewModel = ViewModelSource.Create(() => new PieLayerViewModelXpf(this));
            // Fixed list of the five layers. Each layer is also kept in its own property, so data
            // preparation writes to it directly without searching this collection.
            Layers = new ObservableCollection<MapLayerViewModelXpf> {
                (MapLayerViewModelXpf)DashboardsLayerViewModel, (MapLayerViewModelXpf)BubbleLayerViewModel,
                (MapLayerViewModelXpf)GeoPointLayerViewModel, (MapLayerViewModelXpf)ClusteredGeoPointLayerViewModel,
                (MapLayerViewModelXpf)PieLayerViewModel
            };
            this.DashboardColorListLegend = ViewModelSource.Create(() => new DashboardColorListLegend());
            this.DashboardColorScaleLegend = ViewModelSource.Create(() => new DashboardColorScaleLegend());
            this.BubbleColorListLegend = ViewModelSource.Create(() => new BubbleColorListLegend());
            this.BubbleColorScaleLegend = ViewModelSource.Create(() => new BubbleColorScaleLegend());
            this.BubbleSizeLegend = ViewModelSource.Create(() => new BubbleSizeLegend());

            this.PieColorListLegend = ViewModelSource.Create(() => new PieColorListLegend());
            this.PieColorScale = ViewModelSource.Create(() => new PieColorScale());
            this.PieSizeLegend = ViewModelSource.Create(() => new PieSizeLegend());
            // The legend loops in CompleteDataUpdate and the Prepare methods apply the same
            // visibility, alignment and formatter settings to all eight of these objects.
            Legends = new ObservableCollection<MapLegendViewModelXpf>
            {
                this.DashboardColorListLegend, this.DashboardColorScaleLegend, this.BubbleColorListLegend, this.BubbleColorScaleLegend,
                this.BubbleSizeLegend, this.PieColorListLegend, this.PieColorScale, this.PieSizeLegend
            };
            // The command forwards each map item customization to OnCustomizeMapItem, which
            // attaches the hover handlers that build tooltips.
            CustomizeMapItemCommand = CreateCustomizeMapItemCommand();
            // Starts at DefaultZoom, so the first resize can tell that no viewport has been
            // applied yet.
            ZoomLevel = DefaultZoom;
        }
        public override DashboardLayoutItem CreateLayoutItem() {
            return new MapDashboardLayoutItem();
        }
        /// <summary>
        /// Hooks the hover handlers for items the map creates itself, so they get the same tooltips
        /// as shapes and pies, whose handlers are attached directly.
        /// </summary>
        public void OnCustomizeMapItem(CustomizeMapItemEventArgs args) {
            args.MapItem.MouseEnter += OnItemMouseEnter;
            args.MapItem.MouseLeave += OnItemMouseLeave;
        }
        /// <summary>
        /// Trims a pending map selection before it is applied. In Single master filter mode with
        /// several items selected, every item is marked for removal and then the first is unmarked.
        /// For example, A, B and C leave only A selected. Otherwise only items rejected by
        /// CancelSelection are removed. Removal happens in a second loop so the selection is not
        /// changed while it is being enumerated.
        /// </summary>
        public void OnSelectionChanging(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<MapItemSelectionChangingEventArgs>();
            var selectedOutObjects = new List<object>();
            var isMapCount = MasterFilterMode == DashboardItemMasterFilterMode.Single && eventArgs.Selection.Count > 1;
            foreach(var item in eventArgs.Selection) {
                var mapItem = item as MapItem;
                if(isMapCount || (mapItem != null && CancelSelection(mapItem)))
                    selectedOutObjects.Add(item);
            }
            if(isMapCount)
                selectedOutObjects.RemoveAt(0);
            foreach(var item in selectedOutObjects)
                eventArgs.Selection.Remove(item);
        }
        /// <summary>
        /// Handles resizes. On the first call, before any client viewport exists, it captures the
        /// map control, applies the initial viewport if none was set, and re-requests data only
        /// when a clusterization request was built before the size was known. It then returns
        /// without starting the timer. Later calls refit the zoom so the user's last viewport
        /// corners fill the new size, or reapply the initial viewport. After that they restart the
        /// size debounce timer and drop any pending viewport tick.
        /// </summary>
        public void OnSizeChanged(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<SizeChangedEventArgs>();
            clientWidth = eventArgs.NewSize.Width;
            clientHeigth = eventArgs.NewSize.Height;
            // True only on the first resize, because the map control is assigned on the next line.
            var processDataRequest = mapControl == default(MapControl);
            this.mapControl = (MapControl)args.Sender;
            if(processDataRequest && clientViewport == default(XpfMapViewport)) {
                if(CenterPoint == default(CoordPoint) && ZoomLevel == DefaultZoom)
                    SetInitialViewport();
                if(clusterizationInfo != default(MapClusterizationRequestInfo)) {
                    // A request built before the first resize has a 0 by 0 client size, because
                    // clientWidth and clientHeigth were still 0. It must be rebuilt now that the
                    // real size is known.
                    if(clusterizationInfo.ClientSize.IsEmpty)
                        ProcessDataRequest();
                }
                return;
            }
            if(clientViewport != default(XpfMapViewport)) {
                CenterPoint = clientViewport.Center;
                // Keeps the user's region in view: the zoom is recomputed so the stored top-left
                // and bottom-right corners fit the new client size around the stored center.
                ZoomLevel = ZoomToRegionHelper.CalculateZoomLevel(clientViewport.TopLeft, clientViewport.BottomRight,
                    ZoomLevel, clientViewport.Center, new MapSizeCore(clientWidth, clientHeigth), 0);
            }
            else
                SetInitialViewport();
            // Stopping before starting restarts the 500 ms countdown, so a burst of resize events
            // produces one tick after the last one. The stop also removes the Tick handler, so it
            // is never attached twice.
            StopSizeChanged();
            StartSizeChanged();
            // Drops a pending viewport tick. OnViewportChanged also ignores viewport events while
            // the size timer is running, so the resize tick handles both.
            StopViewportChanged();
        }
        /// <summary>
        /// Holding left Shift switches the map to extended selection, so several items can be
        /// collected before they are committed on key up.
        /// </summary>
        public void OnKeyDown(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<KeyEventArgs>();
            if(eventArgs.Key == Key.LeftShift)
                mapControl.SelectionMode = ElementSelectionMode.Extended;
        }
        public void OnKeyUp(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<KeyEventArgs>();
            if(eventArgs.Key == Key.LeftShift) {
                // Releasing left Shift commits everything selected meanwhile as one click, then
                // returns to single selection. Mouse up is ignored while Shift is held, so this is
                // the only place such a selection is processed.
                ProcessMouseClick(GetSelection());
                mapControl.SelectionMode = ElementSelectionMode.Single;
            }
        }
        public void OnMouseDoubleClick(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<MouseButtonEventArgs>();
            // Drill-down on double click is handled only for the left button without Shift. The
            // double-click event is still raised for every double click.
            if(!KeyboardHelper.IsShiftPressed &&
                eventArgs.ChangedButton == MouseButton.Left) {
                var location = eventArgs.GetPosition(mapControl);
                var axis = GetAxisPointTuple(location);
                if(axis != null)
                    ProcessMouseDoubleClick(eventArgs, axis);
            }
            RaiseMouseDoubleClick(() => GetDataPointInfo(args));
        }
        public void OnMouseUp(EventToCommandEventArgs args) {
            var eventArgs = args.Cast<MouseButtonEventArgs>();
            // With Shift held the click is left to the extended selection that OnKeyUp commits.
            // Otherwise a hit on a data-bound element becomes a one-tuple click.
            if (!KeyboardHelper.IsShiftPressed && CheckMouseButtonEventArgs(eventArgs)) {
                var location = eventArgs.GetPosition(mapControl);
                var axis = GetAxisPointTuple(location);
                if(axis != null)
                    ProcessMouseClick(new List<AxisPointTuple> { axis });
            }
            RaiseMouseUp(() => GetDataPointInfo(args));
        }
        public void OnMouseDown(EventToCommandEventArgs args) {
            // User-driven interaction turns on spring animation. SetInitialViewport and the
            // viewport timer tick turn it off, so programmatic viewport jumps are applied without
            // animation.
            EnableAnimation();
            RaiseMouseDown(() => GetDataPointInfo(args));
        }
        public void OnMouseMove(EventToCommandEventArgs args) {
            EnableAnimation();
            RaiseMouseMove(() => GetDataPointInfo(args));
        }
        public void OnMouseWheel(EventToCommandEventArgs args) {
            EnableAnimation();
        }
        /// <summary>
        /// Builds the data point passed with the raised mouse events. The hit values are stored
        /// under the "Default" axis, the same name GetAxisPointTuple looks up, and measure IDs are
        /// added for the element kind under the cursor. The result is null when nothing data-bound
        /// is under the cursor.
        /// </summary>
        public DataPointInfo GetDataPointInfo(EventToCommandEventArgs args) {
            var location = args.Cast<MouseEventArgs>().GetPosition(mapControl);
            var values = GetValues(location);
            if(values != null) {
                var dataPoint = new DataPointInfo();
                dataPoint.DimensionValues.Add("Default", values);
                FillMeasureIds(dataPoint, mapControl.CalcHitInfo(location));
                return dataPoint;
            }
            return null;
        }
        /// <summary>
        /// Chooses the measures that describe the hit element. A choropleth path adds the delta ID
        /// or the value ID of its colorizer. A custom element or bubble on a geo-point model adds
        /// its value ID. A bubble on a bubble model adds the weight and color IDs. A pie adds every
        /// pie value ID.
        /// </summary>
        void FillMeasureIds(DataPointInfo dataPoint, MapHitInfo hitInfo) {
            var choroplethViewModel = ViewModel as ChoroplethMapDashboardItemViewModel;
            if(hitInfo.InMapPath && choroplethViewModel != default(ChoroplethMapDashboardItemViewModel)) {
                var colorizerViewModel = choroplethViewModel.ChoroplethColorizer;
                if(colorizerViewModel != default(ChoroplethColorizerViewModel)) {
                    var deltaColorizerViewModel = colorizerViewModel as MapDeltaColorizerViewModel;
                    if(deltaColorizerViewModel != default(MapDeltaColorizerViewModel))
                        dataPoint.Deltas.Add(deltaColorizerViewModel.DeltaValueId);
                    var valueColorizerViewModel = colorizerViewModel as MapValueColorizerViewModel;
                    if(valueColorizerViewModel != default(MapValueColorizerViewModel))
                        dataPoint.Measures.Add(valueColorizerViewModel.ValueId);
                }
            }
            if(hitInfo.InCustomElement || hitInfo.InMapBubble) {
                var geoPointViewModel = ViewModel as GeoPointMapDashboardItemViewModel;
                if(geoPointViewModel != default(GeoPointMapDashboardItemViewModel))
                    dataPoint.Measures.Add(geoPointViewModel.ValueId);
            }
            if(hitInfo.InMapBubble) {
                var bubbleViewModel = ViewModel as BubbleMapDashboardItemViewModel;
                if(bubbleViewModel != default(BubbleMapDashboardItemViewModel)) {
                    dataPoint.Measures.Add(bubbleViewModel.WeightId);
                    dataPoint.Measures.Add(bubbleViewModel.ColorId);
                }
            }
            if(hitInfo.InMapPie) {
                var pieViewModel = ViewModel as PieMapDashboardItemViewModel;
                if(pieViewModel != default(PieMapDashboardItemViewModel))
                    foreach(var value in pieViewModel.Values)
                        dataPoint.Measures.Add(value);
            }
        }
        void EnableAnimation() {
            mapControl.UseSprings = true;
        }
        void DisableAnimation() {
            mapControl.UseSprings = false;
        }
        /// <summary>
        /// Ignored while a resize is being debounced. Otherwise the new corners are kept and the
        /// viewport timer restarts, so only the last of a series of pan or zoom events is
        /// processed.
        /// </summary>
        public void OnViewportChanged(ViewportChangedEventArgs args) {
            if(!sizeChangedTimer.IsEnabled) {
                TempBottomRight = args.BottomRight;
                TempTopLeft = args.TopLeft;
                StopViewportChanged();
                StartViewportChanged();
            }
        }
        /// <summary>
        /// Returns to the designed extent. Clearing clientViewport makes the next clusterization
        /// request use the model's viewport instead of the user's last one, and disables the
        /// initial extent button.
        /// </summary>
        public override void InitialExtent() {
            SetInitialViewport();
            clientViewport = null;
            ProcessDataRequest();
        }
        /// <summary>
        /// The initial extent action is available only after the user has moved the map far enough
        /// to record a client viewport.
        /// </summary>
        public override bool CanInitialExtent() {
            return clientViewport != null;
        }
        protected override InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
            return new MapInteractivityController(TargetAxis, this, dataDashboardItem);
        }
        protected virtual ICommand CreateCustomizeMapItemCommand() {
            return new DelegateCommand<CustomizeMapItemEventArgs>(args => {
                OnCustomizeMapItem(args);
            });
        }
        /// <summary>
        /// Adds one "caption: value" line per tooltip measure, pairing captions and values by
        /// index. For example, captions Sales and Profit with values 100 and 20 give "Sales: 100"
        /// and "Profit: 20". Pies store one list per segment, so only the first segment's list is
        /// used. The caption list must be at least as long as the value list.
        /// </summary>
        protected void ConfigTooltipMeasuresInformation(IList<TooltipDataItemViewModel> tooltipMeasuresViewModel,
            MapItem mapItem, bool isPie, List<TooltipItem> toolTipItems) {
            IList<object> tooltipMeasures = isPie ?
                (IList<object>)((IList)mapItem.Attributes["TooltipMeasures"].Value)[0] :
                (IList<object>)mapItem.Attributes["TooltipMeasures"].Value;
            if(tooltipMeasures != null && tooltipMeasures.Count > 0) {
                for(int i = 0; i < tooltipMeasures.Count; i++)
                    toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, tooltipMeasuresViewModel[i].Caption, tooltipMeasures[i])));
            }
        }
        /// <summary>
        /// Writes tooltip dimension lines. With several dimensions, each gets a bold caption line
        /// followed by its value line. With exactly one, only its value is written, in bold. The
        /// count comes from the model's dimension list, and values are read by the same index. Pies
        /// read only the first segment's list.
        /// </summary>
        protected void ConfigureTooltipDimensionsInformation(MapItem mapItem, bool isPie,
            List<TooltipItem> toolTipItems) {
            var viewModelBase = (GeoPointMapDashboardItemViewModelBase)ViewModel;
            int dimensionLenght = viewModelBase.TooltipDimensions != null ? viewModelBase.TooltipDimensions.Count : 0;
            IList<string> tooltipDimensions = isPie ?
                (IList<string>)((IList)mapItem.Attributes["TooltipDimensions"].Value)[0] :
                (IList<string>)mapItem.Attributes["TooltipDimensions"].Value;
            if(dimensionLenght > 0 && tooltipDimensions.Count > 0) {
                for(int i = 0; i < dimensionLenght; i++) {
                    if(dimensionLenght > 1) {
                        toolTipItems.Add(new TooltipItem(viewModelBase.TooltipDimensions[i].Caption, FontWeights.Bold));
                        toolTipItems.Add(new TooltipItem(tooltipDimensions[i]));
                    } else {
                        toolTipItems.Add(new TooltipItem(tooltipDimensions[i], FontWeights.Bold));
                    }
                }
            }
        }
        /// <summary>
        /// Fixed cluster-count stops. A new collection is returned on each call, so
        /// GetWeightClusterRangeStops can append to it without affecting later calls.
        /// </summary>
        protected DoubleCollection GetColorClusterRangeStops() {
            return new DoubleCollection { 0, 10, 100, 1000 };
        }
        /// <summary>
        /// Returns count stops evenly spaced from minValue upward; maxValue itself is not included.
        /// For example, min 0, max 100 and count 4 give 0, 25, 50 and 75. When min equals max,
        /// every stop equals min.
        /// </summary>
        protected DoubleCollection GetRangeStops(double minValue, double maxValue, int count) {
            var rangeStops = new DoubleCollection();
            for(int i = 0; i < count; i++)
                rangeStops.Add(minValue + (maxValue - minValue) * i / count);
            return rangeStops;
        }
        /// <summary>
        /// Titles use the combined label attribute when the choropleth shows its summary value in
        /// titles, otherwise the model's own title attribute. A null result makes
        /// UpdateTitleOptions hide titles.
        /// </summary>
        protected virtual string GetShapeTitleAttributeName(MapDashboardItemViewModel viewModel) {
            var choroplethModel = viewModel as ChoroplethMapDashboardItemViewModel;
            if(choroplethModel != default(ChoroplethMapDashboardItemViewModel)
                && choroplethModel.IncludeSummaryValueToShapeTitle)
                return IncludeSummaryValueShapeTitleAttributeName;
            return viewModel.ShapeTitleAttributeName;
        }
        /// <summary>
        /// Extends the cluster stops by powers of ten until the last stop reaches the largest
        /// cluster count. For example, a maximum of 4500 adds 10000, while a maximum of 1000 or
        /// less leaves the four fixed stops.
        /// </summary>
        protected DoubleCollection GetWeightClusterRangeStops(double maxValue) {
            var rangeStops = GetColorClusterRangeStops();
            while(maxValue > rangeStops.Last())
                rangeStops.Add(rangeStops.Last() * 10);
            return rangeStops;
        }
        /// <summary>
        /// Every data request carries the clusterization request: the cached one if present,
        /// otherwise a freshly built one. This is null for models without clustering.
        /// </summary>
        protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
            state.ClusterizationInfo = clusterizationInfo ?? GetClusterizationRequestInfo();
            return XpfDataService.GetDashboardItemData(state);
        }
        public override void Update(XpfItemModel itemModel) {
            base.Update(itemModel);
            // Only stores the geometry. The shapes are built from it on the next full data update.
            geometry = ViewModel.MapItems;
        }
        public XpfMapViewport GetClientViewport() {
            return clientViewport;
        }
        protected override void AssignClientState(IDashboardInteractivityItem item) {
            base.AssignClientState(item);
            // The source must be another map item of this class. Its client viewport is taken
            // over, so the copy keeps the same visible region.
            var mapItem = (MapItemViewModelXpf)item;
            clientViewport = mapItem.GetClientViewport();
        }
        /// <summary>
        /// CenterOnly results come from viewport or size changes and refresh only the point, bubble
        /// and pie layers. A full result is stored, and the first time a clusterization request can
        /// be built with a known client size the data is loaded once more with it, because it was
        /// not cached before. The full rebuild then runs.
        /// </summary>
        protected override void OnDataLoaded(DashboardItemDataInfo result) {
            if(result.UpdateType == XpfItemDataUpdateType.CenterOnly) {
                PartialDataUpdate(result);
                return;
            }
            completeItemData = result;
            if(clusterizationInfo == default(MapClusterizationRequestInfo)) {
                clusterizationInfo = GetClusterizationRequestInfo();
                if(clusterizationInfo != default(MapClusterizationRequestInfo)) {
                    if(!clusterizationInfo.ClientSize.IsEmpty)
                        LoadData(DashboardViewModel.GetMasterItemsState(DashboardItemName));
                }
            }
            CompleteDataUpdate();
        }
        protected override void SetItemData(DashboardItemDataInfo itemData, DashboardItemDataInfo completeItemData) {
            base.SetItemData(itemData, completeItemData);
            var viewModel = ViewModel as GeoPointMapDashboardItemViewModelBase;
            // With clustering enabled, the complete data is also passed to OnLoadData after the
            // base has stored the item data.
            if(viewModel != default(GeoPointMapDashboardItemViewModelBase) && viewModel.EnableClustering)
                OnLoadData(completeItemData);
        }
        /// <summary>
        /// Rebuilds everything shown from the current data. The choropleth data controller is
        /// created first because the colorizers, tooltips and legend formatters read it. The shape
        /// layer is rebuilt from geometry, and the colorizer then adds selection and label
        /// attributes to the fresh shapes. Each legend group is then hidden on every legend object
        /// and shown again only as the active model kind requires.
        /// </summary>
        void CompleteDataUpdate() {
            if(ViewModel is ChoroplethMapDashboardItemViewModel)
                DataController = new ChoroplethMapViewerDataController(MultiDimensionalData,
                    ((ChoroplethMapDashboardItemViewModel)ViewModel).AttributeDimensionId);
            DashboardsLayerViewModel.Items = PrepareMapItems(geometry);
            if(ViewModel is ChoroplethMapDashboardItemViewModel)
                UpdateColorizerViewer((ChoroplethMapDashboardItemViewModel)ViewModel, DashboardsLayerViewModel.Items);
            if(ViewModel is GeoPointMapDashboardItemViewModel)
                PrepareGeoPoints((GeoPointMapDashboardItemViewModel)ViewModel, MultiDimensionalData);
            if(ViewModel is BubbleMapDashboardItemViewModel)
                PrepareBubbles((BubbleMapDashboardItemViewModel)ViewModel, MultiDimensionalData);
            if(ViewModel is PieMapDashboardItemViewModel)
                PreparePies((PieMapDashboardItemViewModel)ViewModel, MultiDimensionalData);
            UpdateTitleOptions();
            foreach(MapLegendViewModelXpf viewModel in Legends) {
                viewModel.ColorScaleLegendVisibility = Visibility.Collapsed;
                viewModel.ColorListLegendVisibility = Visibility.Collapsed;
            }
            ChoroplethMapDashboardItemViewModel choroplethModel = ViewModel as ChoroplethMapDashboardItemViewModel;
            if(choroplethModel != default(ChoroplethMapDashboardItemViewModel)) {
                MapValueColorizerViewModel valueColorizerModel = choroplethModel.ChoroplethColorizer as MapValueColorizerViewModel;
                MapLegendViewModel legendModel = choroplethModel.Legend;
                if(valueColorizerModel != default(MapValueColorizerViewModel)
                    && legendModel != default(MapLegendViewModel)) {
                    // The color legend is shown only when the model's legend is visible and the
                    // colorizer has range stops. A horizontal orientation shows the scale legend;
                    // any other orientation shows the list legend.
                    bool hasColorizer = legendModel.Visible && valueColorizerModel.Colorizer.RangeStops.Count > 0;
                    if(hasColorizer) {
                        if(legendModel.Orientation == MapLegendOrientation.Horizontal)
                            foreach(MapLegendViewModelXpf viewModel in Legends)
                                viewModel.ColorScaleLegendVisibility = Visibility.Visible;
                        else
                            foreach(MapLegendViewModelXpf viewModel in Legends)
                                viewModel.ColorListLegendVisibility = Visibility.Visible;
                        foreach(MapLegendViewModelXpf viewModel in Legends)
                            viewModel.ColorLegendAlignment = ConvertLegendAlignment(legendModel.Position);
                    }
                    // The legend value formatter follows the colorizer measure's format even when
                    // the legend stays hidden.
                    foreach(MapLegendViewModelXpf viewModel in Legends)
                        viewModel.ColorLegendFormatter.Formatter = FormatterBase.CreateFormatter(DataController.GetMeasureFormat(valueColorizerModel.ValueId));
                }
            }
            foreach(MapLegendViewModelXpf viewModel in Legends) {
                viewModel.BubbleColorScaleLegendVisibility = Visibility.Collapsed;
                viewModel.BubbleColorListLegendVisibility = Visibility.Collapsed;
                viewModel.BubbleSizeVisibility = Visibility.Collapsed;
            }
            BubbleMapDashboardItemViewModel bubbleModel = ViewModel as BubbleMapDashboardItemViewModel;
            if(bubbleModel != default(BubbleMapDashboardItemViewModel)) {
                // The bubble color legend needs both a color measure and a visible color legend.
                // Its orientation picks scale or list, as with the choropleth legend.
                if(bubbleModel.ColorId != default(string) && bubbleModel.ColorLegend.Visible) {
                    if(bubbleModel.ColorLegend.Orientation == MapLegendOrientation.Horizontal)
                        foreach(MapLegendViewModelXpf viewModel in Legends)
                            viewModel.BubbleColorScaleLegendVisibility = Visibility.Visible;
                    else
                        foreach(MapLegendViewModelXpf viewModel in Legends)
                            viewModel.BubbleColorListLegendVisibility = Visibility.Visible;
                    foreach(MapLegendViewModelXpf viewModel in Legends)
                        viewModel.ColorLegendAlignment = ConvertLegendAlignment(bubbleModel.ColorLegend.Position);
                }
                // The size legend needs a weight measure and a visible weighted legend. A Linear
                // legend type maps to the Inline size legend; any other type maps to Nested.
                if(bubbleModel.WeightId != default(string) && bubbleModel.WeightedLegend.Visible)
                    foreach(MapLegendViewModelXpf viewModel in Legends) {
                        viewModel.BubbleSizeVisibility = Visibility.Visible;
                        viewModel.SizeLegendAlignment = ConvertLegendAlignment(bubbleModel.WeightedLegend.Position);
                        viewModel.SizeLegendMode = bubbleModel.WeightedLegend.Type == WeightedLegendType.Linear ?
                            SizeLegendType.Inline : SizeLegendType.Nested;
                    }
            }
            foreach(MapLegendViewModelXpf viewModel in Legends) {
                viewModel.PieColorScaleLegendVisibility = Visibility.Collapsed;
                viewModel.PieColorListLegendVisibility = Visibility.Collapsed;
                viewModel.PieSizeVisibility = Visibility.Collapsed;
            }
            PieMapDashboardItemViewModel pieModel = ViewModel as PieMapDashboardItemViewModel;
            if(pieModel != default(PieMapDashboardItemViewModel)) {
                // Pie color legends depend only on legend visibility. The size legend additionally
                // requires weighted pies.
                if(pieModel.ColorLegend.Visible) {
                    if(pieModel.ColorLegend.Orientation == MapLegendOrientation.Horizontal)
                        foreach(MapLegendViewModelXpf viewModel in Legends)
                            viewModel.PieColorScaleLegendVisibility = Visibility.Visible;
                    else
                        foreach(MapLegendViewModelXpf viewModel in Legends)
                            viewModel.PieColorListLegendVisibility = Visibility.Visible;
                    foreach(MapLegendViewModelXpf viewModel in Legends)
                        viewModel.ColorLegendAlignment = ConvertLegendAlignment(pieModel.ColorLegend.Position);
                }
                if(pieModel.IsWeighted && pieModel.WeightedLegend.Visible)
                    foreach(MapLegendViewModelXpf viewModel in Legends) {
                        viewModel.PieSizeVisibility = Visibility.Visible;
                        viewModel.SizeLegendAlignment = ConvertLegendAlignment(pieModel.WeightedLegend.Position);
                        viewModel.SizeLegendMode = pieModel.WeightedLegend.Type == WeightedLegendType.Linear ?
                            SizeLegendType.Inline : SizeLegendType.Nested;
                    }
            }
        }
        /// <summary>
        /// Refreshes only the data-driven point layers from the current multidimensional data.
        /// Shapes, the choropleth colorizer and legend visibility keep their state from the last
        /// full update.
        /// </summary>
        void PartialDataUpdate(DashboardItemDataInfo info) {
            if(info.ViewModel is GeoPointMapDashboardItemViewModel)
                PrepareGeoPoints((GeoPointMapDashboardItemViewModel)info.ViewModel, MultiDimensionalData);
            if(info.ViewModel is BubbleMapDashboardItemViewModel)
                PrepareBubbles((BubbleMapDashboardItemViewModel)info.ViewModel, MultiDimensionalData);
            if(ViewModel is PieMapDashboardItemViewModel)
                PreparePies((PieMapDashboardItemViewModel)info.ViewModel, MultiDimensionalData);
        }
        /// <summary>
        /// Clears the previous pattern first. When a title attribute exists, the pattern is that
        /// attribute name wrapped in braces, for example "{LabelAttribute}"; otherwise titles are
        /// hidden.
        /// </summary>
        void UpdateTitleOptions() {
            string shapeTitleAttributeName = GetShapeTitleAttributeName(ViewModel);
            DashboardsLayerViewModel.ShapeTitlesPattern = null;
            if(shapeTitleAttributeName != default(string)) {
                DashboardsLayerViewModel.ShapeTitlesVisibility = VisibilityMode.Visible;
                DashboardsLayerViewModel.ShapeTitlesPattern = "{" + shapeTitleAttributeName + "}";
            } else {
                DashboardsLayerViewModel.ShapeTitlesVisibility = VisibilityMode.Hidden;
            }
        }
        /// <summary>
        /// Percent stops are mapped onto the data range; absolute stops are returned as the model's
        /// own list. For example, stops 0, 50 and 100 with data from 10 to 30 become 10, 20 and 30.
        /// </summary>
        protected List<double> PrepareChoroplethColorizerRangeStops(MapColorizerViewModel colorizerViewModel,
            double minValue, double maxValue) {
            var rangeStops = colorizerViewModel.RangeStops;
            if(colorizerViewModel.UsePercentRangeStops)
                rangeStops = rangeStops.Select(r => minValue + (r / 100 * (maxValue - minValue))).ToList();
            return rangeStops;
        }
        /// <summary>
        /// Converts shape geometry into map items: a dot becomes a MapDot and a path becomes a
        /// MapPath, and all shape attributes are copied. Highlighting starts off;
        /// UpdateLabelAttribute turns it on only for shapes bound to data. A null input yields an
        /// empty list.
        /// </summary>
        protected List<MapItem> PrepareMapItems(IEnumerable<MapShapeItem> shapeItems) {
            var items = new List<MapItem>();
            if(shapeItems == null)
                return items;
            foreach(var geometry in shapeItems) {
                MapItem item = null;
                var shapeDot = geometry as MapShapeDot;
                if(shapeDot != null)
                    item = PrepareMapDot(shapeDot);
                var shapePath = geometry as MapShapePath;
                if(shapePath != null)
                    item = PrepareMapPath(shapePath);
                FillAttributes(item, geometry.Attributes);
                item.EnableHighlighting = false;
                items.Add(item);
            }
            return items;
        }
        /// <summary>
        /// Mirrors the current selection into the layers. Every layer's selection is cleared first,
        /// so tuples no longer selected disappear. Choropleth shapes are matched on the first axis
        /// point's unique value. Geo elements are matched on longitude at the axis point and
        /// latitude at its parent, the same order GetValues uses when it reports latitude first.
        /// </summary>
        protected override void SetSelection(List<AxisPointTuple> values) {
            DashboardsLayerViewModel.SelectedItems.Clear();
            GeoPointLayerViewModel.GeoPointSelection.Clear();
            ClusteredGeoPointLayerViewModel.GeoPointClusteredSelection.Clear();
            BubbleLayerViewModel.BubblesSelection.Clear();
            PieLayerViewModel.PieSelection.Clear();
            if(ViewModel is ChoroplethMapDashboardItemViewModel) {
                // Only shapes that received a Selection attribute from a colorizer are candidates.
                // Unbound shapes are never selected.
                var hitItems = DashboardsLayerViewModel.Items.Where(item => item.Attributes[SelectionAttributeName] != null);
                var items = hitItems.Where(mapItem => values
                    .Select(tuple => tuple.AxisPoints[0].UniqueValue)
                    .Any(sel => object.Equals(sel, mapItem.Attributes[SelectionAttributeName].Value)))
                    .ToList();
                foreach(var item in items)
                    DashboardsLayerViewModel.SelectedItems.Add(item);
            }
            if(ViewModel is GeoPointMapDashboardItemViewModelBase) {
                // A layer that has no data yet is treated as empty, so selection can be applied
                // before the layers are filled.
                var geoPointItems = GeoPointLayerViewModel.GeoPoints ?? new GeoPointDataXpf[0];
                var latLonGeoPointItems = geoPointItems
                    .Where(geoPoint => values
                        .Select(tuple => tuple.AxisPoints[0])
                        .Any(axisPoint => object.Equals(axisPoint.UniqueValue, geoPoint.LongitudeSelection) &&
                            object.Equals(axisPoint.Parent.UniqueValue, geoPoint.LatitudeSelection)))
                    .ToList();
                foreach(var item in latLonGeoPointItems)
                    GeoPointLayerViewModel.GeoPointSelection.Add(item);
                var clusteredGeoPointItems = ClusteredGeoPointLayerViewModel.ClusteredGeoPoints ?? new GeoPointDataXpf[0];
                var latLonClusteredGeoPointItems = clusteredGeoPointItems
                    .Where(geoPoint => values
                        .Select(tuple => tuple.AxisPoints[0])
                        .Any(axisPoint => object.Equals(axisPoint.UniqueValue, geoPoint.LongitudeSelection) &&
                            object.Equals(axisPoint.Parent.UniqueValue, geoPoint.LatitudeSelection)))
                    .ToList();
                foreach(var item in latLonClusteredGeoPointItems)
                    ClusteredGeoPointLayerViewModel.GeoPointClusteredSelection.Add(item);
                var bubbleItems = BubbleLayerViewModel.Bubbles ?? new DashboardMapBubble[0];
                var latLonBubbleItems = bubbleItems
                    .Where(geoPoint => values
                        .Select(tuple => tuple.AxisPoints[0])
                        .Any(axisPoint => object.Equals(axisPoint.UniqueValue, geoPoint.LongitudeSelection) &&
                            object.Equals(axisPoint.Parent.UniqueValue, geoPoint.LatitudeSelection)))
                    .ToList();
                foreach(var item in latLonBubbleItems)
                    BubbleLayerViewModel.BubblesSelection.Add(item);
                // Pie segments and whole pies both go into PieSelection. Whole pies store their
                // selection values as one-element arrays (see PreparePies), so element 0 is
                // compared.
                var pieSegmentItems = (IEnumerable<DashboardMapPieSegment>)PieLayerViewModel.PieSegmentData ?? new DashboardMapPieSegment[0];
                var latLonPieSegmentItems = pieSegmentItems
                    .Where(geoPoint => values
                        .Select(tuple => tuple.AxisPoints[0])
                        .Any(axisPoint => object.Equals(axisPoint.UniqueValue, geoPoint.LongitudeSelection) &&
                            object.Equals(axisPoint.Parent.UniqueValue, geoPoint.LatitudeSelection)))
                    .ToList();
                foreach(var item in latLonPieSegmentItems)
                    PieLayerViewModel.PieSelection.Add(item);
                var pieItems = PieLayerViewModel.PieData ?? new MapPie[0];
                var latLonPieItems = pieItems
                    .Where(geoPoint => values
                        .Select(tuple => tuple.AxisPoints[0])
                        .Any(axisPoint => object.Equals(axisPoint.UniqueValue, ((IList)geoPoint.Attributes["LongitudeSelection"].Value)[0]) &&
                            object.Equals(axisPoint.Parent.UniqueValue, ((IList)geoPoint.Attributes["LatitudeSelection"].Value)[0])))
                    .ToList();
                foreach(var item in latLonPieItems)
                    PieLayerViewModel.PieSelection.Add(item);
            }
        }
        /// <summary>
        /// Applies the designed viewport without animation. The center comes from the model, and
        /// the zoom is the level that fits the designed corner box into the current client size.
        /// For example, a fitted zoom of 4.0 becomes 3.9 when paddings are requested.
        /// </summary>
        void SetInitialViewport() {
            DisableAnimation();
            MapViewport viewport = ViewModel.Viewport;
            var center = new GeoPoint(viewport.CenterPointLatitude, viewport.CenterPointLongitude);
            CenterPoint = center;
            double zoom = ZoomToRegionHelper.CalculateZoomLevel(new GeoPoint(viewport.TopLatitude, viewport.LeftLongitude),
                new GeoPoint(viewport.BottomLatitude, viewport.RightLongitude), ZoomLevel, center,
                new MapSizeCore(clientWidth, clientHeigth), 0);
            if(viewport.CreateViewerPaddings)
                zoom -= ZoomPadding;
            ZoomLevel = zoom;
        }
        /// <summary>
        /// The Tick handler is detached whenever a timer stops and attached whenever it starts.
        /// This keeps exactly one subscription, and a Stop followed by Start restarts the 500 ms
        /// countdown.
        /// </summary>
        void StopSizeChanged() {
            sizeChangedTimer.Stop();
            sizeChangedTimer.Tick -= OnSizeChangedTimerTick;
        }
        void StartSizeChanged() {
            sizeChangedTimer.Tick += OnSizeChangedTimerTick;
            sizeChangedTimer.Start();
        }
        void StopViewportChanged() {
            viewportChangedTimer.Stop();
            viewportChangedTimer.Tick -= OnViewportChangedTimerTick;
        }
        void StartViewportChanged() {
            viewportChangedTimer.Tick += OnViewportChangedTimerTick;
            viewportChangedTimer.Start();
        }
        /// <summary>
        /// Decides whether a selected map item is dropped. Choropleth shapes without a Selection
        /// attribute are dropped. For geo-point models, items on the layer named "DashboardsLayer"
        /// are dropped. For any other model kind, every item is dropped.
        /// </summary>
        bool CancelSelection(MapItem item) {
            if(ViewModel is ChoroplethMapDashboardItemViewModel)
                return !item.Attributes.Select(attr => attr.Name).Contains(SelectionAttributeName);
            if(ViewModel is GeoPointMapDashboardItemViewModelBase)
                return item.Layer != null && item.Layer.Name == "DashboardsLayer";
            return true;
        }
        /// <summary>
        /// Converts the new center and the model's designed center to screen points and reports
        /// whether they differ by more than 5 pixels on either axis. For example, offsets of 3 and
        /// 7 pixels return true. The comparison is always against the designed center, not the
        /// previously recorded one.
        /// </summary>
        bool CheckCenterPointOffset(GeoPoint newCenter) {
            Point newCenterPoint = mapControl.CoordPointToScreenPoint(newCenter);
            var center = new GeoPoint(ViewModel.Viewport.CenterPointLatitude, ViewModel.Viewport.CenterPointLongitude);
            Point centerPoint = mapControl.CoordPointToScreenPoint(center);
            return Math.Abs(newCenterPoint.X - centerPoint.X) > CenterPointAvailableOffset ||
                Math.Abs(newCenterPoint.Y - centerPoint.Y) > CenterPointAvailableOffset;
        }
        /// <summary>
        /// TopLeft and any unlisted position both map to TopLeft.
        /// </summary>
        LegendAlignment ConvertLegendAlignment(MapLegendPosition position) {
            switch(position) {
                case MapLegendPosition.TopCenter:
                    return LegendAlignment.TopCenter;
                case MapLegendPosition.TopRight:
                    return LegendAlignment.TopRight;
                case MapLegendPosition.BottomLeft:
                    return LegendAlignment.BottomLeft;
                case MapLegendPosition.BottomCenter:
                    return LegendAlignment.BottomCenter;
                case MapLegendPosition.BottomRight:
                    return LegendAlignment.BottomRight;
                default:
                    return LegendAlignment.TopLeft;
            }
        }
        /// <summary>
        /// Clamps a latitude into the valid range, so 95 becomes 90 and -100 becomes -90. Longitude
        /// is converted without clamping.
        /// </summary>
        double CorrectLatitude(object value) {
            double degree = Helper.ConvertToDouble(value);
            if(degree > 90)
                return 90;
            if(degree < -90)
                return -90;
            return degree;
        }
        /// <summary>
        /// With an argument dimension, each data row becomes one segment, and each distinct
        /// argument value gets a color index in order of first appearance. For example, arguments
        /// A, B, A, C get 0, 1, 0, 2. Without an argument, each row yields one segment per value
        /// measure, with j identifying the measure. The value format, when present, also becomes
        /// the size legend formatter.
        /// </summary>
        List<DashboardMapPieSegment> CreatePieSegments(PieMapDashboardItemViewModel viewModel, MultiDimensionalData mdData) {
            var dataSource = (PieMapMultiDimensionalDataSource)new GeoPointMapViewerDataController(viewModel, mdData).GetDataSource();
            var colorIndexDictionary = new Dictionary<object, int>();
            var dataSegments = new List<DashboardMapPieSegment>();
            int colorIndex = 0;
            for(int i = 0; i < dataSource.Count; i++)
                if(viewModel.ArgumentDataId != null) {
                    var segment = new DashboardMapPieSegment(viewModel, dataSource, i);
                    segment.Fill(viewModel, dataSource, i);
                    object argumentValue = segment.Argument.Value;
                    int index;
                    if(colorIndexDictionary.TryGetValue(argumentValue, out index)) {
                        segment.SetPieArgumentIndex(index);
                    } else {
                        colorIndexDictionary.Add(argumentValue, colorIndex);
                        segment.SetPieArgumentIndex(colorIndex);
                        ++colorIndex;
                    }
                    dataSegments.Add(segment);
                } else
                    for(int j = 0; j < viewModel.Values.Count; j++) {
                        var valueSegment = new DashboardMapPieSegment(viewModel, dataSource, i);
                        valueSegment.Fill(viewModel.Values[j], dataSource, i, j);
                        dataSegments.Add(valueSegment);
                    }
            var valueFormatViewModel = dataSource.GetValueFormat();
            if(valueFormatViewModel != null)
                foreach(MapLegendViewModelXpf viewModel2 in Legends)
                    viewModel2.SizeLegendFormatter.Formatter = FormatterBase.CreateFormatter(valueFormatViewModel);
            return dataSegments;
        }
        /// <summary>
        /// Copies each shape attribute's name and value into a new map item attribute. No
        /// attributes are merged or filtered.
        /// </summary>
        void FillAttributes(MapItem item, List<MapShapeItemAttribute> attributes) {
            foreach(IMapItemAttribute shapeAttribute in attributes)
                item.Attributes.Add(new MapItemAttribute { Name = shapeAttribute.Name, Value = shapeAttribute.Value });
        }
        /// <summary>
        /// Bubble tooltip layout, in order: dimension lines, a bold cluster-size line when more
        /// than one point is clustered and clustering is on, the main tooltip lines, then measure
        /// lines.
        /// </summary>
        void FillBubbleTooltip(MapBubble bubble, List<TooltipItem> toolTipItems) {
            var viewModelBase = (GeoPointMapDashboardItemViewModelBase)ViewModel;
            ConfigureTooltipDimensionsInformation(bubble, false, toolTipItems);
            if(viewModelBase.EnableClustering && bubble.Attributes["ClusteredCount"] != null) {
                var cluster = (int)bubble.Attributes["ClusteredCount"].Value;
                if(cluster > 1)
                    toolTipItems.Add(new TooltipItem(string.Format(DashboardLocalizer.GetString(DashboardStringId.MapMultipleDataItemsInCluster), cluster), FontWeights.Bold));
            }
            var mainTooltip = bubble.Attributes["MainTooltip"].Value as IList<string>;
            if(mainTooltip != default(IList<string>))
                foreach(string tooltipString in mainTooltip)
                    toolTipItems.Add(new TooltipItem(tooltipString));
            ConfigTooltipMeasuresInformation(viewModelBase.TooltipMeasures, bubble, false, toolTipItems);
        }
        /// <summary>
        /// Choropleth tooltip layout: a bold line from the key attribute, then values looked up
        /// through the data controller using the shape's colorizer attribute value. A value
        /// colorizer adds its measure line. A delta colorizer adds the actual value and, unless the
        /// delta type is ActualValue, the chosen variation. Tooltip measures come last. Nothing
        /// beyond the key line is added when the shape has no colorizer attribute.
        /// </summary>
        void FillChoroplethTooltip(MapItem item, List<TooltipItem> toolTipItems) {
            var choroplethModel = (ChoroplethMapDashboardItemViewModel)ViewModel;
            var keyAttribute = item.Attributes.FirstOrDefault(attr => attr.Name == choroplethModel.ToolTipAttributeName);
            if(keyAttribute != default(MapItemAttribute))
                toolTipItems.Add(new TooltipItem(keyAttribute.Value.ToString(), FontWeights.Bold));
            if(choroplethModel.ChoroplethColorizer != null) {
                var colorizerAttribute = item.Attributes[choroplethModel.ChoroplethColorizer.AttributeName];
                if(colorizerAttribute != default(MapItemAttribute)) {
                    var valueColorizerModel = choroplethModel.ChoroplethColorizer as MapValueColorizerViewModel;
                    if(valueColorizerModel != default(MapValueColorizerViewModel)) {
                        string measureValue = DataController.GetDisplayText(colorizerAttribute.Value, valueColorizerModel.ValueId);
                        if(measureValue != null)
                            toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, valueColorizerModel.ValueName, measureValue)));
                    }
                    var deltaColorizerModel = choroplethModel.ChoroplethColorizer as MapDeltaColorizerViewModel;
                    if(deltaColorizerModel != default(MapDeltaColorizerViewModel)) {
                        DeltaValue deltaValue = DataController.GetDeltaValue(colorizerAttribute.Value, deltaColorizerModel.DeltaValueId);
                        if(deltaValue != default(DeltaValue)) {
                            toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, deltaColorizerModel.ActualValueName, deltaValue.ActualValue.DisplayText)));
                            var value = GetDeltaValue(deltaValue, deltaColorizerModel.DeltaValueType);
                            if(value != default(MeasureValue))
                                toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, deltaColorizerModel.DeltaValueName, value.DisplayText)));
                        }
                    }
                    FillToolTipMeasures(choroplethModel.TooltipMeasures, colorizerAttribute, toolTipItems);
                }
            }
        }
        /// <summary>
        /// Same dimension layout as ConfigureTooltipDimensionsInformation, but the count is taken
        /// from the point's own dimension values rather than from the model, followed by the main
        /// lines and "caption: value" measure lines.
        /// </summary>
        void FillGeoPointTooltip(MapCustomElement geoPoint, List<TooltipItem> toolTipItems) {
            var geoPointData = (GeoPointDataXpf)geoPoint.Content;
            var viewModelBase = (GeoPointMapDashboardItemViewModelBase)ViewModel;
            if(geoPointData.TooltipDimensions != null)
                for(int i = 0; i < geoPointData.TooltipDimensions.Count; i++)
                    if(geoPointData.TooltipDimensions.Count > 1) {
                        toolTipItems.Add(new TooltipItem(viewModelBase.TooltipDimensions[i].Caption, FontWeights.Bold));
                        toolTipItems.Add(new TooltipItem(geoPointData.TooltipDimensions[i]));
                    } else
                        toolTipItems.Add(new TooltipItem(geoPointData.TooltipDimensions[i], FontWeights.Bold));
            IList<string> mainTooltip = geoPointData.MainTooltip;
            foreach(string tooltipString in mainTooltip)
                toolTipItems.Add(new TooltipItem(tooltipString));
            if(geoPointData.TooltipMeasures != null)
                for(int i = 0; i < geoPointData.TooltipMeasures.Count; i++)
                    toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, viewModelBase.TooltipMeasures[i].Caption, geoPointData.TooltipMeasures[i])));
        }
        /// <summary>
        /// The pie cluster count is read from the first segment's entry, and the line is shown only
        /// when it is above 1. MainTooltip holds one list per segment; every segment's lines are
        /// added in order, and null lists are skipped.
        /// </summary>
        void FillPieTooltip(MapPie pie, List<TooltipItem> toolTipItems) {
            var viewModelBase = (PieMapDashboardItemViewModel)ViewModel;
            ConfigureTooltipDimensionsInformation(pie, true, toolTipItems);
            if(viewModelBase.EnableClustering) {
                int cluster = (int)((IList)pie.Attributes["ClusteredCount"].Value)[0];
                if(cluster > 1)
                    toolTipItems.Add(new TooltipItem(string.Format("{0} points", cluster), FontWeights.Bold));
            }
            var mainTooltip = (IList)pie.Attributes["MainTooltip"].Value;
            foreach(IList<string> tooltipStrings in mainTooltip)
                if(tooltipStrings != default(IList<string>))
                    foreach(string tooltipString in tooltipStrings)
                        toolTipItems.Add(new TooltipItem(tooltipString));
            ConfigTooltipMeasuresInformation(viewModelBase.TooltipMeasures, pie, true, toolTipItems);
        }
        /// <summary>
        /// Each tooltip measure's display text is looked up by the shape's binding value and
        /// measure ID. Measures with no display text are left out.
        /// </summary>
        void FillToolTipMeasures(IList<TooltipDataItemViewModel> tooltipMeasuresViewModel, MapItemAttribute bindingAttribute,
            List<TooltipItem> toolTipItems) {
            if(tooltipMeasuresViewModel != null)
                foreach(var measureViewModel in tooltipMeasuresViewModel) {
                    string measureValue = DataController.GetDisplayText(bindingAttribute.Value, measureViewModel.DataId);
                    if(measureValue != null)
                        toolTipItems.Add(new TooltipItem(string.Format(ToolTipPattern, measureViewModel.Caption, measureValue)));
                }
        }
        /// <summary>
        /// Hit-tests the location and returns the unique values that identify the element. A bound
        /// choropleth path returns one value. A bubble, pie or custom point returns latitude then
        /// longitude, matching the parent-then-child order of the axis. Pie values are unwrapped
        /// from their one-element arrays. The result is null when no data-bound element is hit.
        /// </summary>
        List<object> GetValues(Point location) {
            MapHitInfo hitInfo = mapControl.CalcHitInfo(location);
            if(ViewModel is ChoroplethMapDashboardItemViewModel && hitInfo.InMapPath) {
                var hitPath = hitInfo.MapPath;
                var attributes = hitPath.Attributes;
                if(attributes != default(MapItemAttributeCollection) && attributes.Count > 0) {
                    var attribute = attributes[SelectionAttributeName];
                    if(attribute != default(MapItemAttribute))
                        return new List<object> { attribute.Value };
                }
            }
            if(ViewModel is GeoPointMapDashboardItemViewModelBase) {
                if(hitInfo.InMapBubble)
                    return new List<object> { hitInfo.MapBubble.Attributes["LatitudeSelection"].Value,
                        hitInfo.MapBubble.Attributes["LongitudeSelection"].Value };
                if(hitInfo.InMapPie) {
                    return new List<object> { ((IList)hitInfo.MapPie.Attributes["LatitudeSelection"].Value)[0] ,
                        ((IList)hitInfo.MapPie.Attributes["LongitudeSelection"].Value)[0] };
                }
                if(hitInfo.InCustomElement)
                    return new List<object> { ((GeoPointDataXpf)((MapCustomElement)hitInfo.HitObjects.First()).Content).LatitudeSelection,
                        ((GeoPointDataXpf)((MapCustomElement)hitInfo.HitObjects.First()).Content).LongitudeSelection };
            }
            return null;
        }
        /// <summary>
        /// The hit values form a path down the "Default" axis. The tuple is null if the values do
        /// not resolve to an axis point in the current data.
        /// </summary>
        AxisPointTuple GetAxisPointTuple(Point location) {
            var values = GetValues(location);
            if(values != null) {
                var element = MultiDimensionalData.GetAxisPointByUniqueValues("Default", values.ToArray());
                if(element != default(AxisPoint))
                    return new AxisPointTuple(element);
            }
            return null;
        }
        /// <summary>
        /// Creates one bubble per data-source row, in row order.
        /// </summary>
        IList<DashboardMapBubble> GetBubbleData(BubbleMapDashboardItemViewModel viewModel, BubbleMapMultiDimensionalDataSource data) {
            IList<DashboardMapBubble> bubbles = new List<DashboardMapBubble>();
            for(int i = 0; i < data.Count; i++)
                bubbles.Add(new DashboardMapBubble(viewModel, data, i));
            return bubbles;
        }
        /// <summary>
        /// Builds a request only for geo-point models with clustering enabled, and returns null
        /// otherwise. The client size is rounded with Convert.ToInt32, which rounds halves to even,
        /// so 300.5 gives 300 and 301.5 gives 302. The viewport is the user's recorded one if any,
        /// otherwise the model's designed viewport.
        /// </summary>
        MapClusterizationRequestInfo GetClusterizationRequestInfo() {
            MapClusterizationRequestInfo clusterizationInfo = null;
            var viewModel = ViewModel as GeoPointMapDashboardItemViewModelBase;
            if(viewModel != default(GeoPointMapDashboardItemViewModelBase) && viewModel.EnableClustering) {
                clusterizationInfo = new MapClusterizationRequestInfo {
                    ClientSize = new System.Drawing.Size(Convert.ToInt32(clientWidth), Convert.ToInt32(clientHeigth))
                };
                if(clientViewport != default(XpfMapViewport))
                    clusterizationInfo.Viewport = new MapViewportState {
                        CenterPointLatitude = clientViewport.Center.Latitude,
                        CenterPointLongitude = clientViewport.Center.Longitude,
                        BottomLatitude = clientViewport.BottomRight.Latitude,
                        TopLatitude = clientViewport.TopLeft.Latitude,
                        LeftLongitude = clientViewport.TopLeft.Longitude,
                        RightLongitude = clientViewport.BottomRight.Longitude
                    }; else
                    clusterizationInfo.Viewport = new MapViewportState {
                        CenterPointLatitude = ViewModel.Viewport.CenterPointLatitude,
                        CenterPointLongitude = ViewModel.Viewport.CenterPointLongitude,
                        BottomLatitude = ViewModel.Viewport.BottomLatitude,
                        TopLatitude = ViewModel.Viewport.TopLatitude,
                        LeftLongitude = ViewModel.Viewport.LeftLongitude,
                        RightLongitude = ViewModel.Viewport.RightLongitude
                    };
            }
            return clusterizationInfo;
        }
        /// <summary>
        /// Warning indicators map to Warning, and up or down arrows to Good or Bad depending on
        /// isGood. All other indicators give None, and for those no color attribute is written.
        /// </summary>
        DeltaColorType GetDeltaColorType(IndicatorType indicatorType, bool isGood) {
            switch(indicatorType) {
                case IndicatorType.Warning:
                    return DeltaColorType.Warning;
                case IndicatorType.UpArrow:
                case IndicatorType.DownArrow:
                    return isGood ? DeltaColorType.Good : DeltaColorType.Bad;
                default:
                    return DeltaColorType.None;
            }
        }
        /// <summary>
        /// Picks the variation to show. ActualValue and any other type return null, and callers
        /// then fall back to the actual value's text.
        /// </summary>
        MeasureValue GetDeltaValue(DeltaValue deltaValue, DeltaValueType deltaValueType) {
            switch(deltaValueType) {
                case DeltaValueType.AbsoluteVariation:
                    return deltaValue.AbsoluteVariation;
                case DeltaValueType.PercentVariation:
                    return deltaValue.PercentVariation;
                case DeltaValueType.PercentOfTarget:
                    return deltaValue.PercentOfTarget;
                case DeltaValueType.ActualValue:
                default:
                    return null;
            }
        }
        /// <summary>
        /// Builds the tooltip lines for the hovered element, checking the specific kinds (custom
        /// point, bubble, pie) before the general MapItem case used for shapes. Custom points are
        /// also flagged as hovered until mouse leave. The element under the mouse gets the
        /// service's tooltip and a hand cursor.
        /// </summary>
        void OnItemMouseEnter(object sender, MouseEventArgs e) {
            var items = new List<TooltipItem>();
            if(sender is MapCustomElement) {
                var geoPoint = (MapCustomElement)sender;
                var geoPointData = (GeoPointDataXpf)geoPoint.Content;
                geoPointData.Hovered = true;
                FillGeoPointTooltip(geoPoint, items);
            } else if(sender is MapBubble)
                FillBubbleTooltip((MapBubble)sender, items);
            else if(sender is MapPie)
                FillPieTooltip((MapPie)sender, items);
            else if(sender is MapItem)
                FillChoroplethTooltip((MapItem)sender, items);
            ToolTipItems = items;
            (e.OriginalSource as FrameworkElement).Do(x => {
                x.ToolTip = ToolTipService.ToolTip;
                x.Cursor = Cursors.Hand;
            });
        }
        void OnItemMouseLeave(object sender, MouseEventArgs e) {
            var geoPoint = sender as MapCustomElement;
            if(geoPoint != null) {
                var geoPointData = (GeoPointDataXpf)geoPoint.Content;
                geoPointData.Hovered = false;
            }
        }
        /// <summary>
        /// Runs once the size has been stable for 500 ms: it requests clustered data for the new
        /// size and processes any pending viewport change immediately, then stops the timer so it
        /// acts as a one-shot.
        /// </summary>
        void OnSizeChangedTimerTick(object sender, EventArgs e) {
            ProcessDataRequest();
            if(viewportChangedTimer.IsEnabled)
                RaiseFileLayerViewportChanged();
            StopSizeChanged();
        }
        /// <summary>
        /// Animation is turned off before the viewport is processed, and commands are requeried
        /// because the initial extent command depends on whether a client viewport was just
        /// recorded.
        /// </summary>
        void OnViewportChangedTimerTick(object sender, EventArgs e) {
            DisableAnimation();
            RaiseFileLayerViewportChanged();
            CommandManager.InvalidateRequerySuggested();
        }
        /// <summary>
        /// Weighted bubbles get a maximum size of 60 and four evenly spaced weight stops. For
        /// example, weights from 10 to 50 give 10, 20, 30 and 40. Unweighted bubbles get size 40
        /// and stops 0 and 2. Color stops span the bubble color range, or a single 0 stop without a
        /// color measure. Range stops and formatters are left unchanged when there are no bubbles.
        /// </summary>
        void PrepareBubbles(BubbleMapDashboardItemViewModel bubbleModel, MultiDimensionalData data) {
            var dataSource = (BubbleMapMultiDimensionalDataSource)(new GeoPointMapViewerDataController(bubbleModel, data).GetDataSource());
            BubbleLayerViewModel.Bubbles = GetBubbleData(bubbleModel, dataSource);
            BubbleLayerViewModel.BubbleMaxSize = bubbleModel.WeightId != null
                ? MaxBubbleSizeDefault : ClusteredBubbleSize;
            if(BubbleLayerViewModel.Bubbles.Count > 0) {
                BubbleLayerViewModel.BubbleRangeStops = bubbleModel.WeightId != null
                    ? GetRangeStops(BubbleLayerViewModel.Bubbles.Min(bubble => bubble.Weight),
                        BubbleLayerViewModel.Bubbles.Max(bubble => bubble.Weight), BubbleWeightRangeStopCount)
                    : new DoubleCollection { 0, 2 };
                var rangeStops = bubbleModel.ColorId != null
                    ? PrepareChoroplethColorizerRangeStops(bubbleModel.Colorizer,
                        BubbleLayerViewModel.Bubbles.Min(bubble => bubble.Color),
                        BubbleLayerViewModel.Bubbles.Max(bubble => bubble.Color))
                    : new List<double> { 0 };
                Colorizer.PrepareColorizer(bubbleModel.Colorizer, rangeStops, "Color");
                var colorFormatViewModel = dataSource.GetColorFormat();
                if(colorFormatViewModel != null)
                    foreach(MapLegendViewModelXpf viewModel in Legends)
                        viewModel.ColorLegendFormatter.Formatter = FormatterBase.CreateFormatter(colorFormatViewModel);
                var weightFormatViewModel = dataSource.GetWeightFormat();
                if(weightFormatViewModel != null)
                    foreach(MapLegendViewModelXpf viewModel in Legends)
                        viewModel.SizeLegendFormatter.Formatter = FormatterBase.CreateFormatter(weightFormatViewModel);
            }
        }
        /// <summary>
        /// The maximum cluster size starts at 60 and grows by 10 for each weight stop beyond the
        /// four color stops. For example, a largest cluster of 4500 adds a 10000 stop, giving five
        /// stops and a maximum size of 70. The colorizer always uses the fixed cluster stops.
        /// </summary>
        void PrepareClusteredGeoPointData(List<GeoPointDataXpf> clusteredBubbles) {
            ClusteredGeoPointLayerViewModel.ClusteredGeoPoints = clusteredBubbles;
            ClusteredGeoPointLayerViewModel.ClusteredGeoPointMaxSize = MaxClusteredBubbleSize;
            if(clusteredBubbles.Count > 0) {
                var weightRangeStops = GetWeightClusterRangeStops(clusteredBubbles.Max(bubble => bubble.ClusteredCount));
                var colorRangeStops = GetColorClusterRangeStops();
                for(int i = 0; i < weightRangeStops.Count - colorRangeStops.Count; i++)
                    ClusteredGeoPointLayerViewModel.ClusteredGeoPointMaxSize += 10;
                ClusteredGeoPointLayerViewModel.ClusteredGeoPointRangeStops = weightRangeStops;
                Colorizer.PrepareClusterColorizer(colorRangeStops.ToList(), "ClusteredCount");
            }
        }
        /// <summary>
        /// Rows whose ClusteredCount is above 1 go to the clustered list; all others are plain
        /// points. The clustered layer is updated only when clustering is enabled and otherwise
        /// keeps its previous content.
        /// </summary>
        void PrepareGeoPoints(GeoPointMapDashboardItemViewModel viewModel, MultiDimensionalData data) {
            var dataSource = (GeoPointMapMultiDimensionalDataSource)new GeoPointMapViewerDataController(viewModel, data).GetDataSource();
            var visibleGeoPointsBubbles = new List<GeoPointDataXpf>();
            var clusteredBubbles = new List<GeoPointDataXpf>();
            for(int i = 0; i < dataSource.Count; i++) {
                var geoPoint = ViewModelSource.Create(() => new GeoPointDataXpf(viewModel, dataSource, i));
                if(geoPoint.ClusteredCount > 1)
                    clusteredBubbles.Add(geoPoint);
                else
                    visibleGeoPointsBubbles.Add(geoPoint);
            }
            GeoPointLayerViewModel.GeoPoints = visibleGeoPointsBubbles;
            if(viewModel.EnableClustering)
                PrepareClusteredGeoPointData(clusteredBubbles);
        }
        /// <summary>
        /// A shape dot becomes a map dot at the same latitude and longitude, without attributes;
        /// attributes are added by PrepareMapItems.
        /// </summary>
        MapDot PrepareMapDot(MapShapeDot shapeDot) {
            var dot = new MapDot { Location = new GeoPoint(shapeDot.Latitude, shapeDot.Longitude) };
            return dot;
        }
        /// <summary>
        /// Each shape segment becomes an outer figure starting at its first point, followed by one
        /// figure per inner boundary, which inherits the segment's closed and filled flags. Every
        /// segment and boundary must have at least one point, because the start point is element 0.
        /// </summary>
        MapPath PrepareMapPath(MapShapePath shapePath) {
            var result = new MapPathGeometry();
            foreach(var segment in shapePath.Segments) {
                var pathFigure = new MapPathFigure();
                var polyLineSegment = new MapPolyLineSegment();
                pathFigure.IsClosed = segment.IsClosed;
                pathFigure.IsFilled = segment.IsFilled;
                foreach(var item in segment.Points) {
                    polyLineSegment.Points.Add(new GeoPoint(item.Latitude, item.Longitude));
                }
                pathFigure.StartPoint = polyLineSegment.Points[0];
                pathFigure.Segments.Add(polyLineSegment);
                result.Figures.Add(pathFigure);
                foreach(var innerBoundary in segment.Boundaries) {
                    var innerBoundaryPathFigure = new MapPathFigure();
                    var innerBoundaryPolyLineSegment = new MapPolyLineSegment();
                    innerBoundaryPathFigure.IsClosed = segment.IsClosed;
                    innerBoundaryPathFigure.IsFilled = segment.IsFilled;
                    foreach(var item in innerBoundary.Points) {
                        innerBoundaryPolyLineSegment.Points.Add(new GeoPoint(item.Latitude, item.Longitude));
                    }
                    innerBoundaryPathFigure.StartPoint = innerBoundaryPolyLineSegment.Points[0];
                    innerBoundaryPathFigure.Segments.Add(innerBoundaryPolyLineSegment);
                    result.Figures.Add(innerBoundaryPathFigure);
                }
            }
            var mapPath = new MapPath { Data = result };
            return mapPath;
        }
        /// <summary>
        /// Weighted pies get four size stops over the per-pie totals, where segments are grouped by
        /// PieItemDataMember and summed. For example, totals of 30 and 70 give 30, 40, 50 and 60.
        /// Unweighted pies are built here as MapPie objects, one per group. Finally one colorizer
        /// key and color is added per distinct argument index, in order of first appearance.
        /// </summary>
        void PreparePies(PieMapDashboardItemViewModel viewModel, MultiDimensionalData data) {
            PieLayerViewModel.PieSegmentData = CreatePieSegments(viewModel, data);
            PieLayerViewModel.WeightedPies = viewModel.IsWeighted;
            if(viewModel.IsWeighted) {
                if(PieLayerViewModel.PieSegmentData.Count > 0) {
                    double minWeight = PieLayerViewModel.PieSegmentData.GroupBy(segment => segment.PieItemDataMember)
                        .Min(group => group.Sum(segment => segment.Value));
                    double maxWeight = PieLayerViewModel.PieSegmentData.GroupBy(segment => segment.PieItemDataMember)
                        .Max(group => group.Sum(segment => segment.Value));
                    PieLayerViewModel.PieRangeStops = GetRangeStops(minWeight, maxWeight, PieValueRangeStopCount);
                }
            } else {
                // Each group's location comes from its first segment. Per-segment tooltip data is
                // stored as arrays, and the selection values as one-element arrays, which
                // GetValues, SetSelection and FillPieTooltip read back at index 0.
                PieLayerViewModel.PieData = PieLayerViewModel.PieSegmentData.GroupBy(segment => segment.PieItemDataMember)
                    .Select(group => {
                        var firstEntry = group.First();
                        var item = new MapPie();
                        item.Location = new GeoPoint(CorrectLatitude(firstEntry.Latitude),
                            Helper.ConvertToDouble(firstEntry.Longitude));
                        foreach(var segment in group)
                            item.Segments.Add(new PieSegment { SegmentId = segment.Argument, Value = segment.Value });
                        item.Attributes.Add(new MapItemAttribute { Name = "ClusteredCount", Value = group.Select(segment => segment.ClusteredCount).ToArray() });
                        item.Attributes.Add(new MapItemAttribute { Name = "TooltipDimensions", Value = group.Select(segment => segment.TooltipDimensions).ToArray() });
                        item.Attributes.Add(new MapItemAttribute { Name = "TooltipMeasures", Value = group.Select(segment => (IList<object>)segment.TooltipMeasures).ToArray() });
                        item.Attributes.Add(new MapItemAttribute { Name = "MainTooltip", Value = group.Select(segment => segment.MainTooltip).ToArray() });
                        item.Attributes.Add(new MapItemAttribute { Name = "LatitudeSelection", Value = new object[] { firstEntry.LatitudeSelection } });
                        item.Attributes.Add(new MapItemAttribute { Name = "LongitudeSelection", Value = new object[] { firstEntry.LongitudeSelection } });
                        // The base size is 20, plus 10 when the point is a cluster and 10 more
                        // when more than one segment is non-zero. For example, a cluster with two
                        // non-zero segments gets size 40.
                        item.Size = 20;
                        if(firstEntry.ClusteredCount > 1)
                            item.Size += 10;
                        if(group.Count(segment => segment.Value != 0) > 1)
                            item.Size += 10;
                        item.MouseEnter += OnItemMouseEnter;
                        item.MouseLeave += OnItemMouseLeave;
                        return item;
                    }).ToList();
            }
            PieLayerViewModel.PieColorizerColors = new ColorCollection();
            PieLayerViewModel.PieColorizerKeys = new ColorizerKeyItemCollection();
            var colorIndexes = new List<int>();
            foreach(var segment in PieLayerViewModel.PieSegmentData) {
                var argument = segment.Argument;
                if(!colorIndexes.Contains(argument.Index)) {
                    colorIndexes.Add(argument.Index);
                    PieLayerViewModel.PieColorizerKeys.Add(new ColorizerKeyItem { Key = argument, Name = argument.DisplayText });
                    PieLayerViewModel.PieColorizerColors.Add(ColorHelper.FromColor(argument.Color));
                }
            }
        }
        /// <summary>
        /// Rebuilds the request with the current size and viewport. A CenterOnly change is raised
        /// only for clustered geo-point models, and its result goes to PartialDataUpdate.
        /// </summary>
        void ProcessDataRequest() {
            clusterizationInfo = GetClusterizationRequestInfo();
            if(clusterizationInfo != default(MapClusterizationRequestInfo))
                RaiseChanged(true, false, true, XpfItemDataUpdateType.CenterOnly);
        }
        /// <summary>
        /// One-shot: the timer is stopped first. A client viewport is recorded from the control's
        /// center and the captured corners only when the center moved beyond the threshold. Smaller
        /// moves change nothing and request no data.
        /// </summary>
        void RaiseFileLayerViewportChanged() {
            StopViewportChanged();
            GeoPoint newCenter = (GeoPoint)mapControl.CenterPoint;
            if(CheckCenterPointOffset(newCenter)) {
                clientViewport = new XpfMapViewport { Center = newCenter, BottomRight = TempBottomRight, TopLeft = TempTopLeft };
                ProcessDataRequest();
            }
        }
        /// <summary>
        /// Applies the value or delta colorizer when the data controller has records. Hover
        /// handlers are attached to every shape either way, so even unbound shapes show their key
        /// tooltip.
        /// </summary>
        void UpdateColorizerViewer(ChoroplethMapDashboardItemViewModel viewModel, IList<MapItem> mapItems) {
            if(viewModel.ChoroplethColorizer != null && DataController.HasRecords) {
                MapValueColorizerViewModel valueColorizerModel = viewModel.ChoroplethColorizer as MapValueColorizerViewModel;
                if(valueColorizerModel != default(MapValueColorizerViewModel)) {
                    UpdateValueColorizerViewer(viewModel, valueColorizerModel, mapItems);
                }
                MapDeltaColorizerViewModel deltaColorizerModel = viewModel.ChoroplethColorizer as MapDeltaColorizerViewModel;
                if(deltaColorizerModel != default(MapDeltaColorizerViewModel)) {
                    UpdateDeltaColorizerViewer(viewModel, deltaColorizerModel, mapItems);
                }
            }
            foreach(var item in mapItems) {
                item.MouseEnter += OnItemMouseEnter;
                item.MouseLeave += OnItemMouseLeave;
            }
        }
        /// <summary>
        /// The data controller's resolver is primed with the runtime type of the first shape's
        /// binding attribute. Each shape that resolves to a unique value then gets a Selection
        /// attribute, a DeltaColor attribute when the indicator has a color, and a label built from
        /// the chosen variation or, failing that, the actual value.
        /// </summary>
        void UpdateDeltaColorizerViewer(ChoroplethMapDashboardItemViewModel viewModel, MapDeltaColorizerViewModel colorizerModel, IList<MapItem> mapItems) {
            Colorizer.PrepareDeltaColorizer(DeltaColorAttributeName);
            var attributeName = colorizerModel.AttributeName;
            if(attributeName != null) {
                DataController.UpdateResolver(mapItems.Count > 0 ? mapItems.First().Attributes[attributeName].Value.GetType() : null);
                foreach(var item in mapItems) {
                    var attribute = item.Attributes[attributeName];
                    if(attribute != default(MapItemAttribute)) {
                        var uniqueValue = DataController.GetUniqueValue(attribute.Value);
                        if(uniqueValue != null) {
                            item.Attributes.Add(new MapItemAttribute { Name = SelectionAttributeName, Value = DataController.GetUniqueValue(attribute.Value) });
                            var deltaValue = DataController.GetDeltaValue(attribute.Value, colorizerModel.DeltaValueId);
                            var deltaColorType = GetDeltaColorType(deltaValue.IndicatorType, deltaValue.IsGood);
                            if(deltaColorType != DeltaColorType.None)
                                item.Attributes.Add(new MapItemAttribute { Name = DeltaColorAttributeName, Value = (int)deltaColorType });
                            var value = GetDeltaValue(deltaValue, colorizerModel.DeltaValueType);
                            var valueDisplayText = (value != default(MeasureValue)) ? value.DisplayText : deltaValue.ActualValue.DisplayText;
                            UpdateLabelAttribute(viewModel, valueDisplayText, item);
                        }
                    }
                }
            }
        }
        /// <summary>
        /// With summary titles enabled, the label is the summary value alone, or the title and
        /// value on two lines when the shape has a title attribute. For example, "Texas" and
        /// "$1.2M" give "Texas", a line break, then "$1.2M". Highlighting is enabled for every
        /// shape that reaches here, which means it is data-bound.
        /// </summary>
        void UpdateLabelAttribute(ChoroplethMapDashboardItemViewModel viewModel, string valueDisplayText, MapItem item) {
            if(viewModel.IncludeSummaryValueToShapeTitle) {
                var labelValue = valueDisplayText;
                if(viewModel.ShapeTitleAttributeName != default(string)) {
                    var titleAttribure = item.Attributes[viewModel.ShapeTitleAttributeName];
                    if(titleAttribure != default(MapItemAttribute))
                        labelValue = string.Format(LabelFormatPattern, titleAttribure.Value, labelValue);
                }
                item.Attributes.Add(new MapItemAttribute() {
                    Name = IncludeSummaryValueShapeTitleAttributeName,
                    Value = labelValue
                });
            }
            item.EnableHighlighting = true;
        }
        /// <summary>
        /// Range stops span the measure's minimum and maximum across the data, and the colorizer
        /// reads each shape's raw measure from an attribute named after the value. Shapes whose
        /// binding value has no unique value get no Selection or value attribute and remain
        /// unbound.
        /// </summary>
        void UpdateValueColorizerViewer(ChoroplethMapDashboardItemViewModel viewModel, MapValueColorizerViewModel colorizerModel, IList<MapItem> mapItems) {
            var minMaxValues = DataController.GetMinMaxValues(colorizerModel.ValueId);
            var rangeStops = PrepareChoroplethColorizerRangeStops(colorizerModel.Colorizer, minMaxValues.Item1, minMaxValues.Item2);
            Colorizer.PrepareColorizer(colorizerModel.Colorizer, rangeStops, colorizerModel.ValueName);
            var attributeName = colorizerModel.AttributeName;
            if(attributeName != null) {
                DataController.UpdateResolver(mapItems.Count > 0 ? mapItems.First().Attributes[attributeName].Value.GetType() : null);
                foreach(var item in mapItems) {
                    var attribute = item.Attributes[attributeName];
                    if(attribute != default(MapItemAttribute)) {
                        object uniqueValue = DataController.GetUniqueValue(attribute.Value);
                        if(uniqueValue != null) {
                            item.Attributes.Add(new MapItemAttribute { Name = SelectionAttributeName, Value = uniqueValue });
                            item.Attributes.Add(new MapItemAttribute { Name = colorizerModel.ValueName, Value = DataController.GetValue(attribute.Value, colorizerModel.ValueId) });
                            string valueDisplayText = DataController.GetDisplayText(attribute.Value, colorizerModel.ValueId);
                            UpdateLabelAttribute(viewModel, valueDisplayText, item);
                        }
                    }
                }
            }
        }
        #region IMapResourceSearcher
        /// <summary>
        /// Resolves a map theme resource through the dashboard control, keyed by the requested key
        /// and the current theme name.
        /// </summary>
        public object FindResource(MapItemThemeKeys key) {
            DashboardControl dashboardControl = DashboardViewModel.DashboardControl;
            return dashboardControl.FindResource(new MapItemThemeKeyExtension { ResourceKey = key, ThemeName = GetThemeName() });
        }
        #endregion
        /// <summary>
        /// For geo-point models, the base filter values are replaced with one entry per tooltip
        /// dimension. Each entry holds the deduplicated display texts of that dimension's axis
        /// points under every currently filtered tuple. Dimensions with no values are omitted, and
        /// other model kinds keep the base values.
        /// </summary>
        protected override IList<DimensionFilterValues> GetMasterFilterValues() {
            var baseValues = base.GetMasterFilterValues();
            var viewModel = ViewModel as GeoPointMapDashboardItemViewModelBase;
            if(viewModel == default(GeoPointMapDashboardItemViewModelBase))
                return baseValues;
            var values = InteractivityController.GetCurrentMasterFilterValues();
            var result = new List<DimensionFilterValues>();
            foreach(TooltipDataItemViewModel dimensionModel in viewModel.TooltipDimensions) {
                var dimensionValues = new List<string>();
                foreach(var tuple in values) {
                    var axisPoint = tuple.GetAxisPoint();
                    var childDimensions = axisPoint.GetChildDimensions();

                    // Every tooltip dimension must appear among the axis point's child dimensions,
                    // because First requires a match.
                    var dimension = childDimensions.First(dim => dim.ID == dimensionModel.DataId);
                    var indexes = axisPoint.GetAxisPointsByDimension(dimension, false);
                    foreach(var index in indexes)
                        dimensionValues.Add(index.DisplayText);
                }
                if(dimensionValues.Count > 0) {
                    var filters = dimensionValues.Distinct().Select(text => new FormattableValue {
                        Value = text,
                        Format = new ValueFormatViewModel()
                    }).ToList();
                    result.Add(new DimensionFilterValues() {
                        Name = dimensionModel.Caption,
                        Values = filters
                    });
                }
            }
            return result;
        }
        /// <summary>
        /// PDF export uses the map option set.
        /// </summary>
        public override IList<string> GetPdfProperties() {
            return PdfPropertiesContainer.ExportToPdfMapOptions;
        }
    }
}
