/*
 * Property-grid models that expose each chart indicator's settings to a designer grid, with one
 * subclass per indicator kind adding typed properties. Getters read the live value from the
 * indicator, cast down from the inherited Indicator. Setters pass the property name and the new
 * value to the inherited SetProperty rather than writing to the indicator directly. Indicators
 * drawn in their own pane share an abstract base that caches the pane and Y axis and changes them
 * through commands built over the chart model. Error bar models share EndStyle and Direction
 * through a second abstract base.
 */
using DevExpress.Xpf.Charts;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    /// <summary>
    /// Adds no grid properties of its own. It only narrows the Indicator type, so code in this
    /// class and any subclass sees a SimpleMovingAverage without casting.
    /// </summary>
    public class WpfChartSimpleMovingAveragePropertyGridModel : WpfChartMovingAveragePropertyGridModel {
        /// <summary>
        /// Hides the inherited Indicator with a typed one. The 'as' operator gives null instead of
        /// throwing when the underlying indicator is of some other type.
        /// </summary>
        protected internal SimpleMovingAverage Indicator { get { return base.Indicator as SimpleMovingAverage; } }
        /// <summary>
        /// The parameterless constructor leaves all setup to the base's parameterless constructor,
        /// while the overload below passes the indicator model up to the base.
        /// </summary>
        public WpfChartSimpleMovingAveragePropertyGridModel() { }
        public WpfChartSimpleMovingAveragePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Same narrowing pattern as the simple moving average model, here for WeightedMovingAverage,
    /// with nothing beyond what the moving-average base provides.
    /// </summary>
    public class WpfChartWeightedMovingAveragePropertyGridModel : WpfChartMovingAveragePropertyGridModel {
        protected internal WeightedMovingAverage Indicator { get { return base.Indicator as WeightedMovingAverage; } }
        public WpfChartWeightedMovingAveragePropertyGridModel() { }
        public WpfChartWeightedMovingAveragePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Narrows Indicator to ExponentialMovingAverage and adds no entries beyond those of the
    /// moving-average base.
    /// </summary>
    public class WpfChartExponentialMovingAveragePropertyGridModel : WpfChartMovingAveragePropertyGridModel {
        protected internal ExponentialMovingAverage Indicator { get { return base.Indicator as ExponentialMovingAverage; } }
        public WpfChartExponentialMovingAveragePropertyGridModel() { }
        public WpfChartExponentialMovingAveragePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Narrows Indicator to TriangularMovingAverage in the same way as the other moving-average
    /// models above.
    /// </summary>
    public class WpfChartTriangularMovingAveragePropertyGridModel : WpfChartMovingAveragePropertyGridModel {
        protected internal TriangularMovingAverage Indicator { get { return base.Indicator as TriangularMovingAverage; } }
        public WpfChartTriangularMovingAveragePropertyGridModel() { }
        public WpfChartTriangularMovingAveragePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Derives directly from the general indicator model rather than the moving-average one, and
    /// adds a single ValueLevel setting.
    /// </summary>
    public class WpfChartRegressionLinePropertyGridModel : WpfChartIndicatorPropertyGridModel {
        protected internal RegressionLine Indicator { get { return base.Indicator as RegressionLine; } }
        /// <summary>
        /// Category places this entry under Behavior in the grid. The same trio of attributes
        /// recurs on almost every indicator-specific property below, differing only in category and
        /// header ID.
        /// </summary>
        [Category(CategoryName.Behavior),
        Description(DesignerResLocalizer.PropertyForOptions),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            // Reads straight from the typed indicator. This model holds no copy, so the grid shows
            // whatever value the indicator has at the moment of the read.
            get { return Indicator.ValueLevel; }
            // Writes go through the inherited SetProperty with a literal property name that
            // matches this property's own name. Renaming the property does not change that string,
            // so the two must be kept in step by hand.
            set { SetProperty("ValueLevel", value); }
        }
        public WpfChartRegressionLinePropertyGridModel() { }
        public WpfChartRegressionLinePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// The trend line model sits under the financial indicator model rather than the general one,
    /// and adds the ExtrapolateToInfinity flag on top of it.
    /// </summary>
    public class WpfChartTrendLinePropertyGridModel : WpfChartFinancialIndicatorPropertyGridModel {
        protected internal TrendLine Indicator { get { return base.Indicator as TrendLine; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ExtrapolateToInfinity)]
        public bool ExtrapolateToInfinity {
            get { return Indicator.ExtrapolateToInfinity; }
            // Like every setter in this file, it forwards the value as given, with no comparison
            // against the current value first.
            set { SetProperty("ExtrapolateToInfinity", value); }
        }
        public WpfChartTrendLinePropertyGridModel() { }
        public WpfChartTrendLinePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Fibonacci retracement, fans and arcs share a Fibonacci base model. Each adds one bool level
    /// toggle that is read from and written to its own indicator type.
    /// </summary>
    public class WpfChartFibonacciRetracementPropertyGridModel : WpfChartFibonacciIndicatorPropertyGridModel {
        protected internal FibonacciRetracement Indicator { get { return base.Indicator as FibonacciRetracement; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShowAdditionalLevels)]
        public bool ShowAdditionalLevels {
            get { return Indicator.ShowAdditionalLevels; }
            set { SetProperty("ShowAdditionalLevels", value); }
        }
        public WpfChartFibonacciRetracementPropertyGridModel() { }
        public WpfChartFibonacciRetracementPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Fans differ from retracement and arcs only in which level flag they surface: here it is
    /// ShowLevel0.
    /// </summary>
    public class WpfChartFibonacciFansPropertyGridModel : WpfChartFibonacciIndicatorPropertyGridModel {
        protected internal FibonacciFans Indicator { get { return base.Indicator as FibonacciFans; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShowLevel0)]
        public bool ShowLevel0 {
            get { return Indicator.ShowLevel0; }
            set { SetProperty("ShowLevel0", value); }
        }
        public WpfChartFibonacciFansPropertyGridModel() { }
        public WpfChartFibonacciFansPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Arcs surface the ShowLevel100 flag, built the same way as the other two Fibonacci models.
    /// </summary>
    public class WpfChartFibonacciArcsPropertyGridModel : WpfChartFibonacciIndicatorPropertyGridModel {
        protected internal FibonacciArcs Indicator { get { return base.Indicator as FibonacciArcs; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShowLevel100)]
        public bool ShowLevel100 {
            get { return Indicator.ShowLevel100; }
            set { SetProperty("ShowLevel100", value); }
        }
        public WpfChartFibonacciArcsPropertyGridModel() { }
        public WpfChartFibonacciArcsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Abstract base for indicators drawn in a pane of their own. It shows Pane and AxisY in the
    /// Layout category, and its setters change them only by running commands, never by assigning
    /// the cached fields.
    /// </summary>
    public abstract class WpfChartSeparatePaneIndicatorPropertyGridModel : WpfChartIndicatorPropertyGridModel {
        /// <summary>
        /// Cached copy of IndicatorModel.Pane. UpdateModels is the only place it is assigned, so it
        /// stays null until the first UpdateInternal call.
        /// </summary>
        WpfChartPaneModel pane;
        /// <summary>
        /// Cached Y axis model, refreshed together with pane by the same UpdateModels call.
        /// </summary>
        WpfChartAxisModel axisY;
        /// <summary>
        /// Created once in the constructor and reused for every pane change made through the grid.
        /// </summary>
        readonly ChangeIndicatorPaneCommand changePaneCommand;
        readonly ChangeIndicatorAxisYCommand changeAxisYCommand;
        /// <summary>
        /// The Layout category keeps placement apart from the Behavior settings that the subclasses
        /// add.
        /// </summary>
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Layout)]
        public WpfChartPaneModel Pane {
            // Returns the cached value rather than reading IndicatorModel.Pane, so it reflects the
            // state as of the last refresh.
            get { return pane; }
            set {
                // Compares by reference. Assigning the same model object does nothing, and null
                // over null is also skipped. A different object runs the command even if it
                // compares equal. The field is not written here, so the new pane appears only
                // after a later UpdateInternal refreshes the cache.
                if (!object.ReferenceEquals(pane, value))
                    ((ICommand)changePaneCommand).Execute(value);
            }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Layout)]
        public WpfChartAxisModel AxisY {
            // Returns the cached axis, which can lag behind IndicatorModel.AxisY until the next
            // refresh.
            get { return axisY; }
            set {
                // Same reference rule as Pane: only a different object triggers the command, which
                // receives the new axis model as its parameter.
                if (!object.ReferenceEquals(axisY, value))
                    ((ICommand)changeAxisYCommand).Execute(value);
            }
        }
        /// <summary>
        /// Both commands are built from the inherited ChartModel after the base constructor has
        /// received the indicator model, so ChartModel is read only once the base is set up.
        /// </summary>
        public WpfChartSeparatePaneIndicatorPropertyGridModel(WpfChartIndicatorModel indicatorModel)
            : base(indicatorModel) {
            this.changePaneCommand = new ChangeIndicatorPaneCommand(ChartModel);
            this.changeAxisYCommand = new ChangeIndicatorAxisYCommand(ChartModel);
        }
        /// <summary>
        /// Chains to the main constructor with a null indicator model, so both commands are still
        /// created, using whatever ChartModel the base holds in that case.
        /// </summary>
        public WpfChartSeparatePaneIndicatorPropertyGridModel() : this(null) { }
        /// <summary>
        /// Needs a non-null IndicatorModel, since both cached members are read from it.
        /// </summary>
        void UpdateModels() {
            pane = IndicatorModel.Pane;
            axisY = IndicatorModel.AxisY;
        }
        /// <summary>
        /// The base refresh runs first and the cache second. After any refresh, the Pane and AxisY
        /// getters match the indicator model.
        /// </summary>
        protected override void UpdateInternal() {
            base.UpdateInternal();
            UpdateModels();
        }
    }
    /// <summary>
    /// Separate-pane model for AverageTrueRange that adds only PointsCount. Pane and axis handling
    /// come from the abstract base.
    /// </summary>
    public class WpfChartAverageTrueRangePropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartAverageTrueRangePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartAverageTrueRangePropertyGridModel() { }
        /// <summary>
        /// An explicit cast, unlike the 'as' casts in the classes above: an indicator of another
        /// type raises InvalidCastException on the first read instead of yielding null. It is
        /// private and used only by the property below.
        /// </summary>
        AverageTrueRange AverageTrueRange { get { return (AverageTrueRange)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            // Goes to the live indicator on each read, like the other indicator getters in this
            // file.
            get { return AverageTrueRange.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
    }
    /// <summary>
    /// Chaikin's volatility gets the same single PointsCount entry as average true range.
    /// </summary>
    public class WpfChartChaikinsVolatilityPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartChaikinsVolatilityPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartChaikinsVolatilityPropertyGridModel() { }
        ChaikinsVolatility ChaikinsVolatility { get { return (ChaikinsVolatility)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return ChaikinsVolatility.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
    }
    /// <summary>
    /// Adds a single PointsCount entry. Its attributes appear in a different order from the other
    /// models, which makes no difference to how they are applied.
    /// </summary>
    public class WpfChartCommodityChannelIndexPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartCommodityChannelIndexPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartCommodityChannelIndexPropertyGridModel() { }
        CommodityChannelIndex CommodityChannelIndex { get { return (CommodityChannelIndex)Indicator; } }
        [Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount),
        Description(DesignerResLocalizer.PropertyForOptions)]
        public int PointsCount {
            get { return CommodityChannelIndex.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
    }
    /// <summary>
    /// Adds both a points count and a ValueLevel, and each is written back through SetProperty
    /// under its own name.
    /// </summary>
    public class WpfChartDetrendedPriceOscillatorPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartDetrendedPriceOscillatorPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartDetrendedPriceOscillatorPropertyGridModel() { }
        DetrendedPriceOscillator DetrendedPriceOscillator { get { return (DetrendedPriceOscillator)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return DetrendedPriceOscillator.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return DetrendedPriceOscillator.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Mass index keeps two separate counts, one for the moving average and one for the sum. Each
    /// is its own grid entry and is forwarded independently.
    /// </summary>
    public class WpfChartMassIndexPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartMassIndexPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartMassIndexPropertyGridModel() { }
        MassIndex MassIndex { get { return (MassIndex)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_MovingAveragePointsCount)]
        public int MovingAveragePointsCount {
            get { return MassIndex.MovingAveragePointsCount; }
            set { SetProperty("MovingAveragePointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_SumPointsCount)]
        public int SumPointsCount {
            get { return MassIndex.SumPointsCount; }
            set { SetProperty("SumPointsCount", value); }
        }
    }
    /// <summary>
    /// Exposes three periods plus ValueLevel. Each setter passes its value on alone, and nothing
    /// here checks that the short period stays below the long one or that the signal period relates
    /// to either.
    /// </summary>
    public class WpfChartMovingAverageConvergenceDivergencePropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartMovingAverageConvergenceDivergencePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartMovingAverageConvergenceDivergencePropertyGridModel() { }
        MovingAverageConvergenceDivergence MovingAverageConvergenceDivergence { get { return (MovingAverageConvergenceDivergence)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_LongPeriod)]
        public int LongPeriod {
            get { return MovingAverageConvergenceDivergence.LongPeriod; }
            set { SetProperty("LongPeriod", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShortPeriod)]
        public int ShortPeriod {
            get { return MovingAverageConvergenceDivergence.ShortPeriod; }
            set { SetProperty("ShortPeriod", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_SignalSmoothingPeriod)]
        public int SignalSmoothingPeriod {
            get { return MovingAverageConvergenceDivergence.SignalSmoothingPeriod; }
            set { SetProperty("SignalSmoothingPeriod", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return MovingAverageConvergenceDivergence.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Rate of change pairs PointsCount with ValueLevel, the same pair used by the next four
    /// models.
    /// </summary>
    public class WpfChartRateOfChangePropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartRateOfChangePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartRateOfChangePropertyGridModel() { }
        RateOfChange RateOfChange { get { return (RateOfChange)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return RateOfChange.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return RateOfChange.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Same PointsCount and ValueLevel pair, read from a RelativeStrengthIndex.
    /// </summary>
    public class WpfChartRelativeStrengthIndexPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartRelativeStrengthIndexPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartRelativeStrengthIndexPropertyGridModel() { }
        RelativeStrengthIndex RelativeStrengthIndex { get { return (RelativeStrengthIndex)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return RelativeStrengthIndex.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return RelativeStrengthIndex.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// This is the triple exponential variant placed on the separate-pane base. The other triple
    /// exponential model further down uses the moving-average base instead.
    /// </summary>
    public class WpfChartTripleExponentialMovingAverageTrixPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartTripleExponentialMovingAverageTrixPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartTripleExponentialMovingAverageTrixPropertyGridModel() { }
        TripleExponentialMovingAverageTrix TripleExponentialMovingAverageTrix { get { return (TripleExponentialMovingAverageTrix)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return TripleExponentialMovingAverageTrix.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return TripleExponentialMovingAverageTrix.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Standard deviation shows the same two entries as the neighbouring oscillator models.
    /// </summary>
    public class WpfChartStandardDeviationPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartStandardDeviationPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartStandardDeviationPropertyGridModel() { }
        StandardDeviation StandardDeviation { get { return (StandardDeviation)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return StandardDeviation.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return StandardDeviation.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Williams %R adds only PointsCount and no ValueLevel.
    /// </summary>
    public class WpfChartWilliamsRPropertyGridModel : WpfChartSeparatePaneIndicatorPropertyGridModel {
        public WpfChartWilliamsRPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartWilliamsRPropertyGridModel() { }
        WilliamsR WilliamsR { get { return (WilliamsR)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions), Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return WilliamsR.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
    }
    /// <summary>
    /// Bollinger bands derive from the general indicator model, not the separate-pane one, so no
    /// Pane or AxisY entries appear for them.
    /// </summary>
    public class WpfChartBollingerBandsPropertyGridModel : WpfChartIndicatorPropertyGridModel {
        public WpfChartBollingerBandsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartBollingerBandsPropertyGridModel() { }
        BollingerBands BollingerBands { get { return (BollingerBands)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions), Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PointsCount)]
        public int PointsCount {
            get { return BollingerBands.PointsCount; }
            set { SetProperty("PointsCount", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions), Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_StandardDeviationMultiplier)]
        public double StandardDeviationMultiplier {
            get { return BollingerBands.StandardDeviationMultiplier; }
            set { SetProperty("StandardDeviationMultiplier", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions), Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ValueLevel)]
        public ValueLevel ValueLevel {
            get { return BollingerBands.ValueLevel; }
            set { SetProperty("ValueLevel", value); }
        }
    }
    /// <summary>
    /// Derives from the moving-average model and adds nothing, unlike the triple exponential TRIX
    /// model above, which uses the separate-pane base.
    /// </summary>
    public class WpfChartTripleExponentialMovingAverageTemaPropertyGridModel : WpfChartMovingAveragePropertyGridModel {
        public WpfChartTripleExponentialMovingAverageTemaPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartTripleExponentialMovingAverageTemaPropertyGridModel() { }
    }
    /// <summary>
    /// The typical price, median price and weighted close models add no properties, so the grid
    /// shows only what the general indicator model supplies.
    /// </summary>
    public class WpfChartTypicalPricePropertyGridModel : WpfChartIndicatorPropertyGridModel {
        public WpfChartTypicalPricePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartTypicalPricePropertyGridModel() { }
    }
    public class WpfChartMedianPricePropertyGridModel : WpfChartIndicatorPropertyGridModel {
        public WpfChartMedianPricePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartMedianPricePropertyGridModel() { }
    }
    public class WpfChartWeightedClosePropertyGridModel : WpfChartIndicatorPropertyGridModel {
        public WpfChartWeightedClosePropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        public WpfChartWeightedClosePropertyGridModel() { }
    }
    /// <summary>
    /// Abstract base for error bars. It narrows Indicator with 'as' and adds EndStyle and Direction
    /// under Appearance, and every error bar model below inherits these.
    /// </summary>
    public abstract class WpfChartErrorBarsPropertyGridModel : WpfChartIndicatorPropertyGridModel {
        protected internal ErrorBars Indicator { get { return base.Indicator as ErrorBars; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Appearance),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_EndStyle)]
        public ErrorBarEndStyle EndStyle {
            get { return Indicator.EndStyle; }
            set { SetProperty("EndStyle", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Appearance),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Direction)]
        public ErrorBarDirection Direction {
            // Reads the direction from the narrowed ErrorBars indicator, the same typed member
            // that EndStyle uses.
            get { return Indicator.Direction; }
            set { SetProperty("Direction", value); }
        }
        public WpfChartErrorBarsPropertyGridModel() { }
        public WpfChartErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
    /// <summary>
    /// Has only the constructor that takes an indicator model, so unlike most models in this file
    /// it cannot be created without one. The same holds for the other concrete error bar models.
    /// </summary>
    public class WpfChartDataSourceBasedErrorBarsPropertyGridModel : WpfChartErrorBarsPropertyGridModel {
        public WpfChartDataSourceBasedErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        /// <summary>
        /// Casts the already-narrowed ErrorBars indicator down again to the data-source-based kind,
        /// and throws if the indicator is of another kind.
        /// </summary>
        DataSourceBasedErrorBars DataSourceIndicator { get { return (DataSourceBasedErrorBars)Indicator; } }
        /// <summary>
        /// The two data member names are grouped under Data and carry no Description or
        /// OptionsHeader, unlike the other properties in this file.
        /// </summary>
        [Category(CategoryName.Data)]
        public string NegativeErrorDataMember {
            get { return DataSourceIndicator.NegativeErrorDataMember; }
            set { SetProperty("NegativeErrorDataMember", value); }
        }
        [Category(CategoryName.Data)]
        public string PositiveErrorDataMember {
            get { return DataSourceIndicator.PositiveErrorDataMember; }
            set { SetProperty("PositiveErrorDataMember", value); }
        }
    }
    public class WpfChartPercentageErrorBarsPropertyGridModel : WpfChartErrorBarsPropertyGridModel {
        public WpfChartPercentageErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        /// <summary>
        /// Explicit cast to the percentage kind. Percent is its only extra entry.
        /// </summary>
        PercentageErrorBars PercentageIndicator { get { return (PercentageErrorBars)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Percent)]
        public double Percent {
            get { return PercentageIndicator.Percent; }
            set { SetProperty("Percent", value); }
        }
    }
    /// <summary>
    /// Fixed-value error bars keep their two error sizes under Data, not Behavior.
    /// </summary>
    public class WpfChartFixedValueErrorBarsPropertyGridModel : WpfChartErrorBarsPropertyGridModel {
        public WpfChartFixedValueErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        FixedValueErrorBars FixedValueIndicator { get { return (FixedValueErrorBars)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Data),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_NegativeError)]
        public double NegativeError {
            // Negative and positive errors are separate values, each forwarded on its own, and
            // nothing here ties one to the other.
            get { return FixedValueIndicator.NegativeError; }
            set { SetProperty("NegativeError", value); }
        }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Data),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_PositiveError)]
        public double PositiveError {
            get { return FixedValueIndicator.PositiveError; }
            set { SetProperty("PositiveError", value); }
        }
    }
    /// <summary>
    /// Standard deviation error bars add a single Multiplier, passed on as a double without any
    /// check here.
    /// </summary>
    public class WpfChartStandardDeviationErrorBarsPropertyGridModel : WpfChartErrorBarsPropertyGridModel {
        public WpfChartStandardDeviationErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        StandardDeviationErrorBars StandardDeviationIndicator { get { return (StandardDeviationErrorBars)Indicator; } }
        [Description(DesignerResLocalizer.PropertyForOptions),
        Category(CategoryName.Behavior),
        OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Multiplier)]
        public double Multiplier {
            get { return StandardDeviationIndicator.Multiplier; }
            set { SetProperty("Multiplier", value); }
        }
    }
    /// <summary>
    /// Standard error bars add nothing beyond the EndStyle and Direction of the error bar base.
    /// </summary>
    public class WpfChartStandardErrorBarsPropertyGridModel : WpfChartErrorBarsPropertyGridModel {
        public WpfChartStandardErrorBarsPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
    }
}
