/*
 * Property-grid models expose a chart series' settings for editing in the designer. Each getter
 * reads straight from the underlying series, while setters send the new value through SetProperty
 * or a change command instead of assigning it directly. The 2D XY layer caches designer models for
 * the range-control options, the pane and the axes. UpdateInternal rebuilds these caches by
 * matching the series' current objects against the chart model's diagram. Indicator grid models
 * follow the series' indicator collection through its CollectionUpdated event, and the marker and
 * point layers add a marker-specific label model and marker settings.
 */
using System;
using System.Collections.Generic;
using DevExpress.Xpf.Charts;
using System.ComponentModel;
using System.Windows.Input;
using DevExpress.Utils;
using System.Windows.Media;
using DevExpress.Xpf.Charts.RangeControlClient;
using DevExpress.Xpf.Charts.Native;

namespace DevExpress.Charts.Designer.Native {
	public abstract class WpfChartXYSeriesPropertyGridModel : WpfChartSeriesPropertyGridModel {
		/// <summary>
		/// Narrows the base series with as; the getters below expect the series to be an XYSeries,
		/// since any other type yields null here.
		/// </summary>
		XYSeries Series { get { return base.Series as XYSeries; } }
		#region Options
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_ColorEach)]
		[Category("Presentation")]
		[Description("PropertyForOptions")]
		public bool ColorEach { get { return Series.ColorEach; } set { SetProperty("ColorEach", value); } }

		[Category("Presentation")]
		public SolidColorBrush Brush { get { return Series.Brush; } set { SetProperty("Brush", value); } }

		[Category("Presentation")]
		public SeriesAggregateFunction AggregateFunction { get { return Series.AggregateFunction; } set { SetProperty("AggregateFunction", value); } }
		#endregion Options
		public WpfChartXYSeriesPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	public abstract class WpfChartXYSeries2DPropertyGridModel : WpfChartXYSeriesPropertyGridModel {
		#region Fields
		/// <summary>
		/// Created once in the constructor and then changed in place by IndicatorCollectionUpdated,
		/// so the grid always holds the same collection instance.
		/// </summary>
		private readonly IndicatorPropertyGridModelCollection indicators;
		private readonly ChangeSeriesPaneCommand changePaneCommand;
		private readonly ChangeSeriesAxisXCommand changeAxisXCommand;
		private readonly ChangeSeriesAxisYCommand changeAxisYCommand;
		/// <summary>
		/// These four caches start null and are filled or replaced only by UpdateInternal; their
		/// getters return whatever the last update resolved.
		/// </summary>
		private WpfChartRangeControlOptionsPropertyGridModel rangeControlOptions;
		private WpfChartPaneModel pane;
		private WpfChartAxisModelX axisX;
		private WpfChartAxisModelY axisY;
		#endregion Fields
		#region Properties
		private XYSeries2D Series {
			get {
				// Casting to WpfChartSeriesPropertyGridModel picks the Series member declared on
				// that class, not the private one on the intermediate XY class, and the result is
				// then narrowed to XYSeries2D.
				return ((WpfChartSeriesPropertyGridModel)this).Series as XYSeries2D;
			}
		}
		#region Options
		[Category("Behavior")]
		public bool? CrosshairEnabled { get { return Series.CrosshairEnabled; } set { SetProperty("CrosshairEnabled", value); } }
		[Category("Behavior")]
		public bool? CrosshairLabelVisibility { get { return Series.CrosshairLabelVisibility; } set { SetProperty("CrosshairLabelVisibility", value); } }
		[Category("Behavior")]
		public string CrosshairLabelPattern { get { return Series.CrosshairLabelPattern; } set { SetProperty("CrosshairLabelPattern", value); } }
		[Category("Behavior")]
		public CrosshairContentShowMode CrosshairContentShowMode { get { return Series.CrosshairContentShowMode; } set { SetProperty("CrosshairContentShowMode", value); } }
		[Category("Behavior")]
		public string CrosshairEmptyValueLegendText { get { return Series.CrosshairEmptyValueLegendText; } set { SetProperty("CrosshairEmptyValueLegendText", value); } }

		[DefaultValue(null)]
		[Category("Presentation")]
		[TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartRangeControlOptionsPropertyGridModel RangeControlOptions {
			get { return this.rangeControlOptions; }
			set {
				// Only null or non-null matters here: a non-null value puts a new default
				// RangeControlOptions on the series, and null clears it. The grid model shown is
				// rebuilt later in UpdateInternal.
				RangeControlOptions rangeControlOptions = value == null ? null : new RangeControlOptions();
				SetProperty("RangeControlOptions", rangeControlOptions);
			}
		}
		[Category("Elements")]
		public IndicatorPropertyGridModelCollection Indicators { get { return this.indicators; } }
		[Category("Behavior")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Pane)]
		[Description("PropertyForOptions")]
		public WpfChartPaneModel Pane {
			get { return this.pane; }
			set {
				// Compared by reference, so picking the pane already shown issues no command; the
				// cached pane is not set here and changes only on the next UpdateInternal.
				if(pane != value)
					((ICommand)changePaneCommand).Execute(value);
			}
		}
		[Category("Behavior")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_AxisX)]
		[Description("PropertyForOptions")]
		public WpfChartAxisModelX AxisX {
			get { return this.axisX; }
			set {
				if(axisX != value)
					((ICommand)changeAxisXCommand).Execute(value);
			}
		}
		[Category("Behavior")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_AxisY)]
		[Description("PropertyForOptions")]
		public WpfChartAxisModelY AxisY {
			get { return this.axisY; }
			set {
				if(axisY != value)
					((ICommand)changeAxisYCommand).Execute(value);
			}
		}
		#endregion Options
		#endregion Properties
		public WpfChartXYSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			// Built before the subscription below because the handler indexes into this
			// collection.
			this.indicators = new IndicatorPropertyGridModelCollection(ChartModel, seriesModel);
			if(seriesModel.IndicatorCollectionModel != null) {
				// When the series model has no indicator collection, nothing is subscribed and the
				// grid's indicators never follow later changes.
				seriesModel.IndicatorCollectionModel.CollectionUpdated += IndicatorCollectionUpdated;
			}
			this.changePaneCommand = new ChangeSeriesPaneCommand(ChartModel);
			this.changeAxisXCommand = new ChangeSeriesAxisXCommand(ChartModel);
			this.changeAxisYCommand = new ChangeSeriesAxisYCommand(ChartModel);
		}
		/// <summary>
		/// For each added item, an existing slot is reused and only appended when the index is past
		/// the end. For example, with two grid models, an item at index 1 updates indicators[1],
		/// while one at index 2 is inserted.
		/// </summary>
		void IndicatorCollectionUpdated(ChartCollectionUpdateEventArgs args) {
			foreach(InsertedItem item in args.AddedItems) {
				if(item.Index < indicators.Count) {
					indicators[item.Index].UpdateModelElement((WpfChartIndicatorModel)item.Item);
				} else
					indicators.Insert(item.Index, (WpfChartIndicatorPropertyGridModel)item.Item.PropertyGridModel);
			}
			// Matches are gathered first because removing from indicators while enumerating it
			// would invalidate the enumerator.
			List<WpfChartIndicatorPropertyGridModel> itemsToRemove = new List<WpfChartIndicatorPropertyGridModel>();
			foreach(WpfChartIndicatorModel modelItem in args.RemovedItems) {
				foreach(WpfChartIndicatorPropertyGridModel model in indicators) {
					if(model.IndicatorModel == modelItem)
						itemsToRemove.Add(model);
				}
			}
			foreach(WpfChartIndicatorPropertyGridModel item in itemsToRemove)
				indicators.Remove(item);
		}
		/// <summary>
		/// Looks in the default pane model first and then in the panes collection. If neither
		/// matches, the previous pane stays cached; it becomes null only when the series has no
		/// pane or there is no diagram model.
		/// </summary>
		void UpdatePaneModel() {
			if(Series.Pane != null && ChartModel.DiagramModel != null) {
				if(pane == null || Series.Pane != pane.Pane) {
					if(Series.Pane == ChartModel.DiagramModel.DefaultPaneModel.Pane) {
						pane = ChartModel.DiagramModel.DefaultPaneModel;
						return;
					}
					foreach(WpfChartPaneModel paneModel in ChartModel.DiagramModel.PanesCollectionModel.ModelCollection) {
						if(paneModel.Pane == Series.Pane) {
							pane = paneModel;
							return;
						}
					}
				}
			}
			else pane = null;
		}
		/// <summary>
		/// Unlike the pane, a series with no AxisX falls back to the primary X axis model. Without
		/// a diagram model, axisX is left as it was.
		/// </summary>
		void UpdateAxisXModel() {
			if(ChartModel.DiagramModel != null) {
				if(Series.AxisX != null) {
					if(axisX == null || Series.AxisX != axisX.Axis) {
						if(Series.AxisX == ChartModel.DiagramModel.PrimaryAxisModelX.Axis) {
							axisX = ChartModel.DiagramModel.PrimaryAxisModelX;
							return;
						}
						foreach(WpfChartAxisModelX axisModel in ChartModel.DiagramModel.SecondaryAxesCollectionModelX.ModelCollection) {
							if(axisModel.Axis == Series.AxisX) {
								axisX = axisModel;
								return;
							}
						}
					}
				}
				else
					axisX = ChartModel.DiagramModel.PrimaryAxisModelX;
			}
		}
		/// <summary>
		/// Mirrors UpdateAxisXModel for the Y axis: primary model first, then secondary axes, with
		/// the primary model as the fallback when the series has no AxisY.
		/// </summary>
		void UpdateAxisYModel() {
			if(ChartModel.DiagramModel != null) {
				if(Series.AxisY != null) {
					if(axisY == null || Series.AxisY != axisY.Axis) {
						if(Series.AxisY == ChartModel.DiagramModel.PrimaryAxisModelY.Axis) {
							this.axisY = ChartModel.DiagramModel.PrimaryAxisModelY;
							return;
						}
						foreach(WpfChartAxisModelY axisModel in ChartModel.DiagramModel.SecondaryAxesCollectionModelY.ModelCollection) {
							if(axisModel.Axis == Series.AxisY) {
								axisY = axisModel;
								return;
							}
						}
					}
				}
				else
					axisY = ChartModel.DiagramModel.PrimaryAxisModelY;
			}
		}
		protected override void UpdateInternal() {
			base.UpdateInternal();
			// A new grid model is created only when the series' options object changed by
			// reference, so an unchanged options object keeps its existing grid model across
			// updates.
			if(Series.RangeControlOptions != null) {
				if(rangeControlOptions == null || Series.RangeControlOptions != rangeControlOptions.RangeControlOptions)
					rangeControlOptions = new WpfChartRangeControlOptionsPropertyGridModel(ChartModel, Series.RangeControlOptions, "RangeControlOptions.");
			}
			else
				rangeControlOptions = null;
			// Runs after the base update, so these lookups see the series state it has just
			// refreshed.
			UpdatePaneModel();
			UpdateAxisXModel();
			UpdateAxisYModel();
		}
	}
	public abstract class WpfChartMarkerSeries2DPropertyGridModel : WpfChartXYSeries2DPropertyGridModel {
		public WpfChartMarkerSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
		/// <summary>
		/// Marker series get a label grid model built for marker series from the series' current
		/// label.
		/// </summary>
		protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
			return new WpfChartSeriesLabelMarkerSeries2DPropertyGridModel(ChartModel, Series.Label);
		}
	}

	public class WpfChartPointSeries2DPropertyGridModel : WpfChartMarkerSeries2DPropertyGridModel {
		PointSeries2D Series { get { return base.Series as PointSeries2D; } }
		#region Options
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerSize)]
		[Category("Presentation")]
		[Description("PropertyForOptions")]
		public int MarkerSize { get { return Series.MarkerSize; } set { SetProperty("MarkerSize", value); } }
		[Category("Presentation")]
		public Marker2DModel MarkerModel {
			get { return Series.MarkerModel; }
			// Only the runtime type of the given marker matters: it becomes a Marker2DKind with an
			// empty name and is applied through a Marker2DModelCommand. The value must be
			// non-null, since GetType is called on it.
			set { SetProperty(new Marker2DModelCommand(ChartModel, new Marker2DKind(value.GetType(), "")), true); }
		}
		[Category("Animation")]
		public Marker2DAnimationBase PointAnimation { get { return Series.PointAnimation; } set { SetProperty("PointAnimation", value); } }
		#endregion Options
		public WpfChartPointSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
}
