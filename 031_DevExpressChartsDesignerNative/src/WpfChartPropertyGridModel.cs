/*
 * Property-grid adapters for WPF chart series. Each class shows one series family's settings as
 * grid properties, grouped by Category and sometimes tagged with an options header. Value getters
 * read straight from the live series object, which they get by casting SeriesCore. Most setters
 * pass a property name, or a data-member selection command, plus the new value to SetProperty
 * instead of writing to the series. Nested objects such as borders, line styles, reduction options
 * and pie total labels are shown through wrapper models cached in fields. UpdateInternal keeps a
 * wrapper while it wraps the same object, rebuilds it when the series holds a different one, and
 * drops it when the series holds none.
 */
namespace DevExpress.Charts.Designer.Native {
	using System.ComponentModel;
	using DevExpress.Xpf.Charts;

	/// <summary>
	/// Grid model for 2D circular series with a single marker; the area and line subclasses below
	/// reuse its marker, size and animation properties.
	/// </summary>
	public class WpfChartCircularSeries2DPropertyGridModel : WpfChartXYSeriesPropertyGridModel {
		/// <summary>
		/// Narrows SeriesCore with `as`, so it is null when the underlying series is of another
		/// type; every property of this class reads through it.
		/// </summary>
		CircularSeries2D Series { get { return this.SeriesCore as CircularSeries2D; } }

		[Category("Presentation")]
		public Marker2DModel MarkerModel {
			get { return this.Series.MarkerModel; }
			// Writes do not assign Series.MarkerModel directly; the name and value go to
			// SetProperty, while the getter keeps reading the series.
			set { this.SetProperty("MarkerModel", value); }
		}
		[Description("PropertyForOptions"), Category("Presentation")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerSize)]
		public int MarkerSize {
			get { return this.Series.MarkerSize; }
			set { this.SetProperty("MarkerSize", value); }
		}
		[Category("Animation")]
		public CircularMarkerAnimationBase PointAnimation {
			// Reads the animation through the CircularSeriesBase2D type rather than through
			// CircularSeries2D.
			get { return ((CircularSeriesBase2D)this.Series).PointAnimation; }
			set { this.SetProperty("PointAnimation", value); }
		}
		public WpfChartCircularSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
		/// <summary>
		/// Supplies the label wrapper that matches circular series, built over this series' own
		/// Label object.
		/// </summary>
		protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
			return new WpfChartSeriesLabelCircularSeries2DPropertyGridModel(ChartModel, Series.Label);
		}
	}
	/// <summary>
	/// Grid model for circular range area series, which carry a second value member, two markers
	/// and two borders; it derives from the XY series model directly, not from the single-marker
	/// circular model.
	/// </summary>
	public class WpfChartCircularRangeAreaSeries2DPropertyGridModel : WpfChartXYSeriesPropertyGridModel {
		/// <summary>
		/// Cached wrappers for Series.Border1 and Series.Border2; the getters return them as they
		/// are, and only UpdateInternal replaces or clears them.
		/// </summary>
		WpfChartSeriesBorderPropertyGridModel border1, border2;
		CircularRangeAreaSeries2D Series { get { return this.SeriesCore as CircularRangeAreaSeries2D; } }

		[Category("Animation")]
		public CircularMarkerAnimationBase PointAnimation {
			get { return ((CircularSeriesBase2D)this.Series).PointAnimation; }
			set { this.SetProperty("PointAnimation", value); }
		}
		[Category("Data")]
		public string Value2DataMember {
			get { return this.Series.Value2DataMember; }
			// Data-member changes go through a dedicated selection command rather than a property
			// name; DataMemberInfo gets the chosen string for both arguments, so "High" becomes
			// new DataMemberInfo("High", "High").
			set { this.SetProperty(new SelectValue2DataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		[Category("Presentation")]
		public Marker2DModel Marker1Model {
			get { return this.Series.Marker1Model; }
			set { this.SetProperty("Marker1Model", value); }
		}
		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Marker1Size)]
		public int Marker1Size {
			get { return this.Series.Marker1Size; }
			set { this.SetProperty("Marker1Size", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Marker1Visible)]
		public bool Marker1Visible {
			get { return this.Series.Marker1Visible; }
			set { this.SetProperty("Marker1Visible", value); }
		}
		[Category("Presentation")]
		public Marker2DModel Marker2Model {
			get { return this.Series.Marker2Model; }
			set { this.SetProperty("Marker2Model", value); }
		}
		[Description("PropertyForOptions"), Category("Presentation")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Marker2Size)]
		public int Marker2Size {
			get { return this.Series.Marker2Size; }
			set { this.SetProperty("Marker2Size", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Marker2Visible)]
		public bool Marker2Visible {
			get { return this.Series.Marker2Visible; }
			set { this.SetProperty("Marker2Visible", value); }
		}
		[Category("Animation")]
		public CircularAreaAnimationBase SeriesAnimation {
			get { return this.Series.SeriesAnimation; }
			set { this.SetProperty("SeriesAnimation", value); }
		}
		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Transparency)]
		public double Transparency {
			get { return this.Series.Transparency; }
			set { this.SetProperty("Transparency", value); }
		}
		[Category("Data")]
		public string LabelValueSeparator {
			get { return this.Series.LabelValueSeparator; }
			set { this.SetProperty("LabelValueSeparator", value); }
		}
		[Category("Data")]
		public string LegendValueSeparator {
			get { return this.Series.LegendValueSeparator; }
			set { this.SetProperty("LegendValueSeparator", value); }
		}
		[Category("Presentation"), TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartSeriesBorderPropertyGridModel Border1 {
			get { return border1; }
			// Only whether the incoming wrapper is null matters. A non-null value asks SetProperty
			// for a brand-new default SeriesBorder and ignores anything held in value, while null
			// clears the border. The border1 field is not changed here; it is brought in line by
			// UpdateInternal.
			set { this.SetProperty("Border1", value != null ? new SeriesBorder() : null); }
		}
		[Category("Presentation"), TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartSeriesBorderPropertyGridModel Border2 {
			get { return border2; }
			// Same pattern as Border1, applied to the second border and its own wrapper field.
			set { this.SetProperty("Border2", value != null ? new SeriesBorder() : null); }
		}
		public WpfChartCircularRangeAreaSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			// Runs once the base constructor has finished, so the border wrappers exist before the
			// grid first reads Border1 or Border2.
			this.UpdateInternal();
		}
		/// <summary>
		/// Calls the base update first, then syncs the two border wrappers one after the other,
		/// each by the same rule.
		/// </summary>
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Series.Border1 != null) {
				// Reference comparison: if Series.Border1 is now a different SeriesBorder than
				// border1.Border, a new wrapper with the "Border1." prefix replaces the old one;
				// on a repeat call the two match and the wrapper is reused.
				if(this.border1 == null || Series.Border1 != border1.Border)
					this.border1 = new WpfChartSeriesBorderPropertyGridModel(ChartModel, Series.Border1, "Border1.");
			} else
				this.border1 = null;
			// Second border, same rule with the "Border2." prefix; a null Series.Border2 clears
			// border2 even if Border1 is present.
			if(Series.Border2 != null) {
				if(this.border2 == null || Series.Border2 != border2.Border)
					this.border2 = new WpfChartSeriesBorderPropertyGridModel(ChartModel, Series.Border2, "Border2.");
			} else
				this.border2 = null;
		}
		/// <summary>
		/// Range area series get their own label wrapper type, built over Series.Label.
		/// </summary>
		protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
			return new WpfChartSeriesLabelCircularRangeAreaSeries2DPropertyGridModel(ChartModel, Series.Label);
		}
	}
	/// <summary>
	/// Circular area model: adds marker visibility, fill transparency, area animation and one
	/// border to the single-marker circular model.
	/// </summary>
	public class WpfChartCircularAreaSeries2DPropertyGridModel : WpfChartCircularSeries2DPropertyGridModel {
		WpfChartSeriesBorderPropertyGridModel border;
		CircularAreaSeries2D Series { get { return this.SeriesCore as CircularAreaSeries2D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerVisible)]
		public bool MarkerVisible {
			get { return this.Series.MarkerVisible; }
			set { this.SetProperty("MarkerVisible", value); }
		}
		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Transparency)]
		public double Transparency {
			get { return this.Series.Transparency; }
			set { this.SetProperty("Transparency", value); }
		}
		[Category("Animation")]
		public CircularAreaAnimationBase SeriesAnimation {
			get { return this.Series.SeriesAnimation; }
			set { this.SetProperty("SeriesAnimation", value); }
		}
		[Category("Presentation"), TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartSeriesBorderPropertyGridModel Border {
			get { return border; }
			// As with the range area borders, any non-null value requests a fresh default
			// SeriesBorder and null clears it; the cached wrapper is refreshed by UpdateInternal.
			set { this.SetProperty("Border", value != null ? new SeriesBorder() : null); }
		}
		public WpfChartCircularAreaSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			// Fills the border wrapper once the base constructor has run, so Border has a value
			// from the start.
			this.UpdateInternal();
		}
		/// <summary>
		/// Calls the base update first, then syncs the single border wrapper with Series.Border by
		/// reference, using the "Border." prefix.
		/// </summary>
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Series.Border != null) {
				if(this.border == null || Series.Border != border.Border)
					this.border = new WpfChartSeriesBorderPropertyGridModel(ChartModel, Series.Border, "Border.");
			} else
				this.border = null;
		}
	}
	/// <summary>
	/// Circular line model: adds closing of the line, marker visibility, line animation, a line
	/// style and isolated point display to the single-marker circular model.
	/// </summary>
	public class WpfChartCircularLineSeries2DPropertyGridModel : WpfChartCircularSeries2DPropertyGridModel {
		WpfChartLineStylePropertyGridModel lineStyle;
		CircularLineSeries2D Series { get { return this.SeriesCore as CircularLineSeries2D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Closed)]
		public bool Closed {
			get { return this.Series.Closed; }
			set { this.SetProperty("Closed", value); }
		}
		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerVisible)]
		public bool MarkerVisible {
			get { return this.Series.MarkerVisible; }
			set { this.SetProperty("MarkerVisible", value); }
		}
		[Category("Animation")]
		public CircularLineAnimationBase SeriesAnimation {
			get { return this.Series.SeriesAnimation; }
			set { this.SetProperty("SeriesAnimation", value); }
		}
		[Category("Presentation"), TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartLineStylePropertyGridModel LineStyle {
			get { return lineStyle; }
			// Any non-null value requests a fresh default LineStyle and null removes it; the
			// contents of the passed wrapper are not used.
			set { this.SetProperty("LineStyle", value != null ? new LineStyle() : null); }
		}
		[Category("Behavior")]
		public bool ShowIsolatedPoints {
			get { return this.Series.ShowIsolatedPoints; }
			set { this.SetProperty("ShowIsolatedPoints", value); }
		}
		public WpfChartCircularLineSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			// Builds the line style wrapper once the base constructor has run.
			this.UpdateInternal();
		}
		/// <summary>
		/// Keeps the line style wrapper when it still wraps Series.LineStyle, rebuilds it when the
		/// object differs, and clears it when the series has none.
		/// </summary>
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Series.LineStyle != null) {
				if(this.lineStyle == null || Series.LineStyle != lineStyle.LineStyle)
					this.lineStyle = new WpfChartLineStylePropertyGridModel(ChartModel, Series.LineStyle, SetObjectPropertyCommand, "LineStyle.");
			} else
				this.lineStyle = null;
		}
	}
	/// <summary>
	/// Shared base for candlestick and stock series: replaces the single value member with low,
	/// high, open and close members and adds point animation and reduction options.
	/// </summary>
	public abstract class WpfChartFinancialSeries2DPropertyGridModel : WpfChartXYSeries2DPropertyGridModel {
		WpfChartReductionStockOptionsPropertyGridModel reductionOptions;
		FinancialSeries2D Series { get { return this.SeriesCore as FinancialSeries2D; } }

		/// <summary>
		/// Hidden from the grid and fixed: the getter always reports false and assignments are
		/// dropped.
		/// </summary>
		[Browsable(false)]
		public bool ColorEach {
			get { return false; }
			set { }
		}
		/// <summary>
		/// Also hidden; it always reads as an empty string and ignores writes, while the four price
		/// members below are shown instead.
		/// </summary>
		[Browsable(false)]
		public string ValueDataMember {
			get { return string.Empty; }
			set { }
		}
		[Category("Data")]
		public string LowValueDataMember {
			get { return this.Series.LowValueDataMember; }
			// Each of the four price members uses its own selection command with
			// DataMemberInfo(value, value), like the other data-member setters in this file.
			set { this.SetProperty(new SelectLowValueDataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		[Category("Data")]
		public string HighValueDataMember {
			get { return this.Series.HighValueDataMember; }
			set { this.SetProperty(new SelectHighValueDataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		[Category("Data")]
		public string OpenValueDataMember {
			get { return this.Series.OpenValueDataMember; }
			set { this.SetProperty(new SelectOpenValueDataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		[Category("Data")]
		public string CloseValueDataMember {
			get { return this.Series.CloseValueDataMember; }
			set { this.SetProperty(new SelectCloseValueDataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		[Category("Animation")]
		public Stock2DAnimationBase PointAnimation {
			get { return this.Series.PointAnimation; }
			set { this.SetProperty("PointAnimation", value); }
		}
		[Category("Behavior"), TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfChartReductionStockOptionsPropertyGridModel ReductionOptions {
			get { return reductionOptions; }
			// Any non-null value requests new default ReductionStockOptions and null removes them;
			// the passed wrapper's contents are not used.
			set { this.SetProperty("ReductionOptions", value != null ? new ReductionStockOptions() : null); }
		}
		public WpfChartFinancialSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			// Builds the reduction options wrapper once the base constructor has run; the two
			// concrete subclasses do not override UpdateInternal and rely on this call.
			this.UpdateInternal();
		}
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Series.ReductionOptions != null) {
				// Rebuilds only when Series.ReductionOptions is a different object; unlike the
				// border and line-style wrappers, this one gets no path prefix.
				if(this.reductionOptions == null || Series.ReductionOptions != reductionOptions.ReductionOptions)
					this.reductionOptions = new WpfChartReductionStockOptionsPropertyGridModel(ChartModel, Series.ReductionOptions);
			} else
				reductionOptions = null;
		}
	}
	/// <summary>
	/// Candlestick model: adds candle width and candle model to the shared financial properties.
	/// </summary>
	public class WpfChartCandleStickSeries2DPropertyGridModel : WpfChartFinancialSeries2DPropertyGridModel {
		CandleStickSeries2D Series { get { return this.SeriesCore as CandleStickSeries2D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_CandleWidth)]
		public double CandleWidth {
			get { return this.Series.CandleWidth; }
			set { this.SetProperty("CandleWidth", value); }
		}
		[Category("Presentation")]
		public CandleStick2DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		public WpfChartCandleStickSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// Stock model: adds level line length, the open/close display mode and stock model to the
	/// shared financial properties.
	/// </summary>
	public class WpfChartStockSeries2DPropertyGridModel : WpfChartFinancialSeries2DPropertyGridModel {
		StockSeries2D Series { get { return this.SeriesCore as StockSeries2D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_LevelLineLength)]
		public double LevelLineLength {
			get { return this.Series.LevelLineLength; }
			set { this.SetProperty("LevelLineLength", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_ShowOpenClose)]
		public StockType ShowOpenClose {
			get { return this.Series.ShowOpenClose; }
			set { this.SetProperty("ShowOpenClose", value); }
		}
		[Category("Presentation")]
		public Stock2DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		public WpfChartStockSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// Base for 2D and 3D pie series: exposes hole radius, label overlap indent and a titles
	/// collection that follows the series model's title collection through its update event.
	/// </summary>
	public abstract class WpfChartPieSeriesPropertyGridModel : WpfChartSeriesPropertyGridModel {
		/// <summary>
		/// Private to this class, so the 2D subclass keeps a separate copy of the same reference.
		/// </summary>
		WpfChartSeriesModel seriesModel;
		SeriesTitlePropertyGridModelCollection titles;
		PieSeries Series { get { return this.SeriesCore as PieSeries; } }

		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_HoleRadiusPercent)]
		public double HoleRadiusPercent {
			get { return Series.HoleRadiusPercent; }
			set { this.SetProperty("HoleRadiusPercent", value); }
		}
		[Category("Behavior")]
		public int LabelsResolveOverlappingMinIndent {
			get { return this.Series.LabelsResolveOverlappingMinIndent; }
			set { this.SetProperty("LabelsResolveOverlappingMinIndent", value); }
		}
		[Category("Elements")]
		public SeriesTitlePropertyGridModelCollection Titles { get { return this.titles; } }
		public WpfChartPieSeriesPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel) 
			: base(chartModel, seriesModel) {
			this.seriesModel = seriesModel;
			this.titles = new SeriesTitlePropertyGridModelCollection(ChartModel, seriesModel);
			// Subscribes only when both the series model and its title collection model exist;
			// otherwise titles keeps its initial contents and gets no later updates.
			if(seriesModel != null && seriesModel.TitleCollectionModel != null)
				seriesModel.TitleCollectionModel.CollectionUpdated += new ChartElementCollectionModelBase.ChartCollectionUpdateEvent(TitlesCollectionUpdated);
		}
		void TitlesCollectionUpdated(ChartCollectionUpdateEventArgs args) {
			// Applies each change from the title collection model to titles through the shared
			// helper, mapping WpfChartTitleModel items to WpfChartTitlePropertyGridModel items.
			UpdateCollectionHelper.UpdateCollection<WpfChartTitlePropertyGridModel, WpfChartTitleModel>(args, titles);
		}
		protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
			return new WpfChartSeriesLabelPieSeriesPropertyGridModel(ChartModel, Series.Label);
		}
		protected override WpfChartTopNOptionsPropertyGridModel CreateTopNOptionsModel(WpfChartModel chartModel, TopNOptionsBase topNOptions, string path) {
			// Pie series get their Top N options wrapper from the pie-specific factory instead of
			// the base one.
			return WpfChartTopNOptionsPropertyGridModel.CreatePiePropertyGridModel(chartModel, topNOptions, path);
		}
	}
	/// <summary>
	/// 2D pie model: adds rotation, sweep direction, pie model, point and series animations, and an
	/// optional total label.
	/// </summary>
	public class WpfChartPieSeries2DPropertyGridModel : WpfChartPieSeriesPropertyGridModel {
		PieTotalLabelPropertyGridModel totalLabel;
		/// <summary>
		/// Separate from the private field of the same name in the base class; used to build
		/// PieTotalLabelPropertyGridModel.
		/// </summary>
		WpfChartSeriesModel seriesModel;
		PieSeries2D Series { get { return this.SeriesCore as PieSeries2D; } }

		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Rotation)]
		public double Rotation {
			get { return this.Series.Rotation; }
			set { this.SetProperty("Rotation", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_SweepDirection)]
		public PieSweepDirection SweepDirection {
			get { return this.Series.SweepDirection; }
			set { this.SetProperty("SweepDirection", value); }
		}
		[Category("Presentation")]
		public Pie2DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		[Category("Animation")]
		public Pie2DSeriesPointAnimationBase PointAnimation {
			get { return this.Series.PointAnimation; }
			set { this.SetProperty("PointAnimation", value); }
		}
		[Category("Animation")]
		public Pie2DSeriesAnimationBase SeriesAnimation {
			get { return this.Series.SeriesAnimation; }
			set { this.SetProperty("SeriesAnimation", value); }
		}
		[Category("Elements"), TypeConverter(typeof(ExpandableObjectConverter)), DefaultValue((string)null)]
		public PieTotalLabelPropertyGridModel TotalLabel {
			get { return this.totalLabel; }
			set {
				if(value == null) {
					// Casting the null literal gives it the PieTotalLabel type for the SetProperty
					// call that clears the total label.
					this.SetProperty("TotalLabel", (PieTotalLabel)null);
					return;
				}
				// Any non-null value, whatever it holds, leads to a new default PieTotalLabel;
				// totalLabel itself is refreshed by UpdateInternal.
				this.SetProperty("TotalLabel", new PieTotalLabel());
			}
		}
		public WpfChartPieSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
			this.seriesModel = seriesModel;
			// Builds the total label wrapper directly rather than through UpdateInternal; with no
			// total label on the series the field stays null.
			if(Series.TotalLabel != null)
				totalLabel = new PieTotalLabelPropertyGridModel(seriesModel, Series.TotalLabel);
		}
		/// <summary>
		/// Keeps totalLabel when it still wraps Series.TotalLabel, rebuilds it over seriesModel
		/// when the object differs, and clears it when the series has none.
		/// </summary>
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Series.TotalLabel != null) {
				if(totalLabel == null || Series.TotalLabel != totalLabel.TotalLabel)
					totalLabel = new PieTotalLabelPropertyGridModel(seriesModel, Series.TotalLabel);
			} else
				totalLabel = null;
		}
	}
	/// <summary>
	/// Nested donut model: adds group, inner indent and weight to the 2D pie properties, inheriting
	/// the total label handling.
	/// </summary>
	public class WpfChartNestedDonutSeries2DPropertyGridModel : WpfChartPieSeries2DPropertyGridModel {
		NestedDonutSeries2D Series { get { return this.SeriesCore as NestedDonutSeries2D; } }

		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Group)]
		public object Group {
			// Group is typed object, so any value, including null, goes to SetProperty unchanged.
			get { return this.Series.Group; }
			set { this.SetProperty("Group", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_InnerIndent)]
		public double InnerIndent {
			get { return this.Series.InnerIndent; }
			set { this.SetProperty("InnerIndent", value); }
		}
		[Category("Data"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_Weight)]
		public double Weight {
			get { return this.Series.Weight; }
			set { this.SetProperty("Weight", value); }
		}
		public WpfChartNestedDonutSeries2DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// 3D pie model: adds only the 3D pie model to the shared pie properties.
	/// </summary>
	public class WpfChartPieSeries3DPropertyGridModel : WpfChartPieSeriesPropertyGridModel {
		PieSeries3D Series { get { return this.SeriesCore as PieSeries3D; } }

		[Category("Presentation")]
		public Pie3DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		public WpfChartPieSeries3DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// 3D bar model: adds bar width and the 3D bar model to the XY series properties.
	/// </summary>
	public class WpfChartBarSeries3DPropertyGridModel : WpfChartXYSeriesPropertyGridModel {
		BarSeries3D Series { get { return this.SeriesCore as BarSeries3D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_BarWidth)]
		public double BarWidth {
			get { return this.Series.BarWidth; }
			set { this.SetProperty("BarWidth", value); }
		}
		[Category("Presentation")]
		public Bar3DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		public WpfChartBarSeries3DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// Shared base for 3D point and bubble series: exposes the 3D marker model and supplies a
	/// matching label wrapper.
	/// </summary>
	public abstract class WpfChartMarkerSeries3DPropertyGridModel : WpfChartXYSeriesPropertyGridModel {
		MarkerSeries3D Series { get { return this.SeriesCore as MarkerSeries3D; } }

		[Category("Presentation")]
		public Marker3DModel Model {
			get { return this.Series.Model; }
			set { this.SetProperty("Model", value); }
		}
		public WpfChartMarkerSeries3DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
		protected override WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() {
			return new WpfChartSeriesLabelMarkerSeries3DPropertyGridModel(ChartModel, Series.Label);
		}
	}
	public class WpfChartPointSeries3DPropertyGridModel : WpfChartMarkerSeries3DPropertyGridModel {
		PointSeries3D Series { get { return this.SeriesCore as PointSeries3D; } }

		[Category("Presentation"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MarkerSize)]
		public double MarkerSize {
			get { return this.Series.MarkerSize; }
			set { this.SetProperty("MarkerSize", value); }
		}
		public WpfChartPointSeries3DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
	/// <summary>
	/// 3D bubble model: adds the size range and a weight data member to the 3D marker properties.
	/// </summary>
	public class WpfChartBubbleSeries3DPropertyGridModel : WpfChartMarkerSeries3DPropertyGridModel {
		BubbleSeries3D Series { get { return this.SeriesCore as BubbleSeries3D; } }

		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MaxSize)]
		public double MaxSize {
			get { return this.Series.MaxSize; }
			set { this.SetProperty("MaxSize", value); }
		}
		[Category("Behavior"), Description("PropertyForOptions")]
		[OptionsHeader(ChartDesignerStringIDs.OptionsSeries_MinSize)]
		public double MinSize {
			get { return this.Series.MinSize; }
			set { this.SetProperty("MinSize", value); }
		}
		[Category("Data")]
		public string WeightDataMember {
			get { return this.Series.WeightDataMember; }
			// The weight member goes through its own selection command, with the chosen string
			// passed twice to DataMemberInfo.
			set { this.SetProperty(new SelectWeightDataMemberCommand(this.ChartModel), new DataMemberInfo(value, value)); }
		}
		public WpfChartBubbleSeries3DPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel)
			: base(chartModel, seriesModel) {
		}
	}
}
