/*
 * A range-control client that draws a small chart of a dashboard range item and answers the range
 * control's questions about range, selection and hit-testing from a view model. That view model is
 * the DataContext when it implements IRangeItemViewModelXpf, and an empty view model otherwise. A
 * change to ItemsSource rebuilds the chart diagram and its series. A change to ChangeToken reports
 * new data bounds. RangePanel hosts the chart, sizes it from the viewport size the range control
 * passes in, and reports the arranged bounds back through SetClientSize, which raises
 * LayoutChanged.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.ComponentModel;
	using DevExpress.Mvvm.UI.Native;
	using DevExpress.DashboardCommon.Viewer;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardWpf;
	using DevExpress.Data;
	using DevExpress.Xpf.Editors.Filtering;
	using DevExpress.Xpf.Editors.RangeControl;
	using DevExpress.Xpf.Charts;
	using DevExpress.Data.Browsing;
	using DevExpress.Xpf.DashboardCommon;
	using System.Windows.Media;
	public class RangeControlClient : Decorator, IRangeControlClient {
		/// <summary>
		/// A single chart instance is reused, and only its Diagram is replaced when the data
		/// changes.
		/// </summary>
		private readonly ChartControl chartControl = new ChartControl();
		public static readonly DependencyProperty ChangeTokenProperty;
		public static readonly DependencyProperty ItemsSourceProperty;
		readonly IRangeItemViewModelXpf _defaultViewModel;
		readonly RangePanel rangePanel;
		Rect clientBounds;
		/// <summary>
		/// Stays false until ItemsSource changes while the view model is ready. Until then
		/// SetSelectionRange accepts every selection.
		/// </summary>
		bool initialized;
		public RangeControlClient() {
			chartControl.CrosshairEnabled = false;
			chartControl.Padding = new Thickness(0.0d);
			chartControl.Focusable = false;
			chartControl.BorderThickness = new Thickness(0.0d);
			rangePanel = new RangePanel(this, chartControl);
			Child = rangePanel;
			Loaded += OnLoaded;
			SizeChanged += OnSizeChanged;
			_defaultViewModel = new EmptyRangeItemViewModelXpf();
		}
		static RangeControlClient() {
			DependencyPropertyRegistrator<RangeControlClient>.New()
				.Register(x => x.ItemsSource, out ItemsSourceProperty, (object)null, (d, e) => d.OnItemsSourcePropertyChanged(e))
				.Register(x => x.ChangeToken, out ChangeTokenProperty, (object)null, (d, e) => d.OnChangeTokenPropertyChanged(e));
		}
		/// <summary>
		/// Fixed behaviour flags: thumbs are always shown, the selection never snaps to a grid, and
		/// the non-selected range is grayed out.
		/// </summary>
		public bool AllowThumbs { get { return true; } }
		public object ChangeToken {
			get { return GetValue(ChangeTokenProperty); }
			set { SetValue(ChangeTokenProperty, value); }
		}
		public Rect ClientBounds { get { return clientBounds; } }
		public bool ConvergeThumbsOnZoomingOut { get { return false; } }
		public object End { get { return ActualViewModel.End; } }
		public bool GrayOutNonSelectedRange { get { return true; } }
		public bool IsValid { get { return ActualViewModel.IsValid; } }
		[Description("")]
		public object ItemsSource {
			get { return GetValue(ItemsSourceProperty); }
			set { SetValue(ItemsSourceProperty, value); }
		}
		public object SelectionEnd { get { return ActualViewModel.Max; } }
		public object SelectionStart { get { return ActualViewModel.Min; } }
		public bool SnapSelectionToGrid { get { return false; } }
		public object Start { get { return ActualViewModel.Start; } }
		/// <summary>
		/// The visible range always equals the full Start..End range, because SetVisibleRange
		/// ignores its arguments.
		/// </summary>
		public object VisibleEnd { get { return this.End; } }
		public object VisibleStart { get { return this.Start; } }
		/// <summary>
		/// Resolved again on every access, so a DataContext change takes effect immediately without
		/// any notification.
		/// </summary>
		IRangeItemViewModelXpf ActualViewModel { get { return (DataContext as IRangeItemViewModelXpf) ?? _defaultViewModel; } }
		public event EventHandler<LayoutChangedEventArgs> LayoutChanged;
		public string FormatText(object value) {
			return ActualViewModel.FormatText(value);
		}
		public double GetComparableValue(object realValue) {
			return ActualViewModel.GetComparableValue(realValue);
		}
		public object GetRealValue(double comparable) {
			// While the view model is invalid, every comparable value maps to Start.
			if(!IsValid)
				return Start;
			return ActualViewModel.GetRealValue(comparable);
		}
		public object GetSnappedValue(object value, bool isLeft) {
			// The proposed value is ignored. A thumb always snaps to the view model's current Min
			// (left) or Max (right).
			return isLeft ? SelectionStart : SelectionEnd;
		}
		public RangeControlClientHitTestResult HitTest(Point point) {
			if(!IsValid)
				return RangeControlClientHitTestResult.Nothing;
			// The x position is scaled to the control's width. For example, X = 150 on a width of
			// 300 gives 0.5, which the view model turns into a real value used as both ends of the
			// hit interval.
			double comparableValue = point.X / ActualWidth;
			object realValue = ActualViewModel.GetRealValue(comparableValue);
			return new RangeControlClientHitTestResult(RangeControlClientRegionType.ItemInterval, realValue, realValue);
		}
		public void Invalidate(Size viewportSize) {
			rangePanel.UpdateClientSize(viewportSize);
		}
		/// <summary>
		/// The requested start and end are ignored. Only the size is updated, and the result just
		/// reports whether the view model is valid.
		/// </summary>
		public bool SetRange(object start, object end, Size viewportSize) {
			rangePanel.UpdateClientSize(viewportSize);
			return IsValid;
		}
		public bool SetSelectionRange(object selectionStart, object selectionEnd, Size viewportSize, bool isSnapped = true) {
			rangePanel.UpdateClientSize(viewportSize);
			if(!initialized)
				return true;
			// After initialization, the view model decides whether the proposed selection is
			// acceptable.
			return ActualViewModel.ValidateSelectionRange(selectionStart, selectionEnd);
		}
		public bool SetVisibleRange(object visibleStart, object visibleEnd, Size viewportSize) {
			// Visible-range requests are accepted without any effect.
			return true;
		}
		/// <summary>
		/// Maps a dashboard series type to a chart series. Any type not listed throws
		/// NotSupportedException.
		/// </summary>
		static DevExpress.Xpf.Charts.XYSeries2D CreateSeries(ChartSeriesType seriesType) {
			DevExpress.Xpf.Charts.XYSeries2D series;
			switch(seriesType) {
				case ChartSeriesType.Line:
					series = new DevExpress.Xpf.Charts.LineSeries2D();
					break;
				case ChartSeriesType.StackedLine:
					series = new DevExpress.Xpf.Charts.LineStackedSeries2D();
					break;
				case ChartSeriesType.FullStackedLine:
					series = new DevExpress.Xpf.Charts.LineFullStackedSeries2D();
					break;
				case ChartSeriesType.Area:
					series = new DevExpress.Xpf.Charts.AreaSeries2D();
					break;
				case ChartSeriesType.StackedArea:
					series = new DevExpress.Xpf.Charts.AreaStackedSeries2D();
					break;
				case ChartSeriesType.FullStackedArea:
					series = new DevExpress.Xpf.Charts.AreaFullStackedSeries2D();
					break;
				case ChartSeriesType.Bar:
					series = new DevExpress.Xpf.Charts.BarSideBySideSeries2D();
					break;
				case ChartSeriesType.StackedBar:
					series = new DevExpress.Xpf.Charts.BarStackedSeries2D();
					break;
				case ChartSeriesType.FullStackedBar:
					series = new DevExpress.Xpf.Charts.BarFullStackedSeries2D();
					break;
				default:
					throw new NotSupportedException();
			}
			// Bar series get a simple bar model.
			if(series is DevExpress.Xpf.Charts.BarSeries2D)
				((DevExpress.Xpf.Charts.BarSeries2D)series).Model = new DevExpress.Xpf.Charts.SimpleBar2DModel();
			return series;
		}
		internal void SetClientSize(Rect clientBounds) {
			// The event is raised only when the bounds actually change, so repeated arrange passes
			// at the same size stay silent.
			if(this.clientBounds != clientBounds) {
				this.clientBounds = clientBounds;
				RaiseLayoutChangedEvent(LayoutChangedType.Layout);
			}
		}
		void CreateSeries(XYDiagram2D diagram, bool isQualitativeScale) {			
			string argument = ActualViewModel.ArgumentDataMember;
			// Creates one chart series per point the view model returns for the given Y axis. Each
			// series shares the view model's argument member and takes its data source, members,
			// tag and color from that point.
			foreach(IRangeControlSeriesPoint point in ActualViewModel.GetSeriesPoints(diagram.AxisY)) {
				ChartSeriesType seriesType = point.SeriesType;
				DevExpress.Xpf.Charts.XYSeries2D series = CreateSeries(seriesType);
				series.Tag = point.Tag;
				series.ArgumentDataMember = argument;
				series.ColorDataMember = point.ColorDataMember;
				series.ValueDataMember = point.ValueDataMember;
				// A qualitative scale treats arguments as categories. Otherwise the chart picks
				// the scale type automatically.
				series.ArgumentScaleType = isQualitativeScale ? ScaleType.Qualitative : ScaleType.Auto;
				series.DataSource = point.DataSource;
				var brush = new SolidColorBrush(point.ArgumentColor);
				// The brush is frozen, so it cannot change after it is assigned to the series.
				brush.Freeze();
				series.Brush = brush;
				chartControl.Diagram.Series.Add(series);
			}
		}
		void OnChangeTokenPropertyChanged(DependencyPropertyChangedEventArgs e) {
			// Reports the full Start..End range as the new data range.
			RaiseLayoutChangedEvent(LayoutChangedType.Data, Start, End);
		}
		void OnItemsSourcePropertyChanged(DependencyPropertyChangedEventArgs e) {
			// When the view model is ready, a fresh diagram replaces the old one, which discards
			// the previous series. The scale is updated for the current width. The reported range
			// is the selection, falling back to Start or End for any missing bound.
			if(ActualViewModel.IsReady) {
				var diagram = new XYDiagram2D();
				chartControl.Diagram = diagram;
				UpdateDiagram(diagram);
				ActualViewModel.UpdateScale(ActualWidth);
				RaiseLayoutChangedEvent(LayoutChangedType.Data, SelectionStart ?? Start, SelectionEnd ?? End);
				initialized = true;
			}
			else {
				// When the view model is not ready, the chart is left empty.
				chartControl.DataContext = null;
				chartControl.Diagram = null;
			}
		}
		void OnLoaded(object sender, RoutedEventArgs e) {
			RaiseLayoutChangedEvent(LayoutChangedType.Layout);
		}
		void OnSizeChanged(object sender, SizeChangedEventArgs e) {
			RaiseLayoutChangedEvent(LayoutChangedType.Layout);
		}
		void RaiseLayoutChangedEvent(LayoutChangedType type) {
			if(LayoutChanged != null)
				LayoutChanged(this, new LayoutChangedEventArgs(type, null, null));
		}
		void RaiseLayoutChangedEvent(LayoutChangedType type, object start, object end) {
			if(LayoutChanged != null)
				LayoutChanged(this, new LayoutChangedEventArgs(type, start, end));
		}
		void UpdateDiagram(XYDiagram2D diagram) {
			diagram.Series.Clear();
			// The Y axis and its grid lines are hidden, so the chart shows only the shape of the
			// data along the X axis.
			diagram.ActualAxisY.GridLinesVisible = false;
			diagram.ActualAxisY.Visible = false;
			diagram.Margin = new Thickness(0.0d);
			AxisX2D axis = diagram.ActualAxisX;
			// A continuous date-time axis sets its grid automatically. Otherwise a manual scale
			// uses the view model's measure unit.
			if(ActualViewModel.IsContinuousDateTimeScale) {
				axis.DateTimeScaleOptions = new ContinuousDateTimeScaleOptions() { AutoGrid = true };
			}
			else {
				var dateTimeScaleOptions = new ManualDateTimeScaleOptions() { AutoGrid = true };
				axis.DateTimeScaleOptions = dateTimeScaleOptions;
				dateTimeScaleOptions.MeasureUnit = ActualViewModel.MeasureUnit;
			}
			bool isQualitativeScale = ActualViewModel.IsQualitativeScale;
			var labelOptions = new AxisLabelResolveOverlappingOptions();
			Axis2D.SetResolveOverlappingOptions(axis.ActualLabel, labelOptions);
			// Labels may rotate or stagger only on a qualitative axis, where category names can
			// overlap.
			labelOptions.AllowRotate = isQualitativeScale;
			labelOptions.AllowStagger = isQualitativeScale;
			CreateSeries(diagram, isQualitativeScale);
			axis.Visible = true;
			// Automatic side margins are turned off and fixed at 0.5.
			axis.VisualRange = new DevExpress.Xpf.Charts.Range() { AutoSideMargins = false, SideMarginsValue = 0.5 };
		}
	}
	/// <summary>
	/// Hosts the chart. It measures the chart at the viewport size last given by the range control,
	/// or at 300×50 before any size has been given.
	/// </summary>
	public class RangePanel : Decorator {
		const double defaultWidth = 300.0d;
		const double defaultHeight = 50.0d;
		readonly RangeControlClient rangeClient;
		Size? clientSize = null;
		public RangePanel(RangeControlClient rangeClient, ChartControl chartControl) {
			this.rangeClient = rangeClient;
			Child = chartControl;
		}
		protected override Size ArrangeOverride(Size arrangeSize) {
			base.ArrangeOverride(arrangeSize);
			// Every arrange pass reports the arranged area, starting at (0,0), as the client
			// bounds.
			rangeClient.SetClientSize(new Rect(arrangeSize));
			return arrangeSize;
		}
		protected override Size MeasureOverride(Size availableSize) {
			double width = clientSize.HasValue ? clientSize.Value.Width : defaultWidth;
			double height = clientSize.HasValue ? clientSize.Value.Height : defaultHeight;
			var result = new Size(width, height);
			// The child is measured at the chosen size whatever the available size is, and that
			// size is returned.
			base.MeasureOverride(result);
			return result;
		}
		internal void UpdateClientSize(Size clientSize) {
			// A new layout pass is requested only on the first size or when the size changes.
			if(!this.clientSize.HasValue || this.clientSize.Value != clientSize) {
				this.clientSize = clientSize;
				InvalidateMeasure();
			}
		}
	}
}
