/*
 * Keeps a series' indicators in step with edits in the property grid's indicator list. A newly
 * added grid item that has no indicator model is matched by its concrete type to an
 * AddIndicatorCommand for the corresponding chart indicator, and that command runs against the
 * owning series. A removed item whose model still belongs to the series is passed to a
 * RemoveIndicatorCommand. The chart and series models are fixed at construction and shared by
 * every command created here.
 */
namespace DevExpress.Charts.Designer.Native {
    using System;
    using System.Collections.Specialized;
    using System.Windows.Input;
    using DevExpress.Charts.Native;
    using DevExpress.DataAnnotations;
    using DevExpress.Utils;
    using DevExpress.Xpf.Charts;
    /// <summary>
    /// Holds one grid model per indicator shown for the series.
    /// </summary>
    public class IndicatorPropertyGridModelCollection : PropertyGridModelCollectionGeneric<WpfChartIndicatorPropertyGridModel> {
        WpfChartModel chartModel;
        WpfChartSeriesModel seriesModel;
        public IndicatorPropertyGridModelCollection(WpfChartModel chartModel, WpfChartSeriesModel seriesModel) {
            this.chartModel = chartModel;
            this.seriesModel = seriesModel;
        }
        /// <summary>
        /// The series model is passed as the command parameter, which is how the command knows
        /// which series receives the new indicator.
        /// </summary>
        void ExecuteCommand(ICommand command, WpfChartSeriesModel seriesModel) {
            command.Execute(seriesModel);
        }
        /// <summary>
        /// The base handler runs first; only Add and Remove actions produce commands.
        /// </summary>
        protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
            base.OnCollectionChanged(e);
            switch (e.Action) {
                case NotifyCollectionChangedAction.Add:
                    foreach (WpfChartIndicatorPropertyGridModel item in e.NewItems) {
                        // An item that already has an IndicatorModel mirrors an existing
                        // indicator, so nothing is added for it.
                        if (item.IndicatorModel == null) {
                            // Each grid type offered by IndicatorItemInitializer needs a branch
                            // here; an unlisted type falls through every test and no indicator is
                            // created.
                            if (item is WpfChartSimpleMovingAveragePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<SimpleMovingAverage>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartWeightedMovingAveragePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<WeightedMovingAverage>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartExponentialMovingAveragePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<ExponentialMovingAverage>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartTriangularMovingAveragePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<TriangularMovingAverage>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartRegressionLinePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<RegressionLine>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartTrendLinePropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<TrendLine>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartFibonacciRetracementPropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<FibonacciRetracement>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartFibonacciFansPropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<FibonacciFans>(this.chartModel), this.seriesModel);
                            else if (item is WpfChartFibonacciArcsPropertyGridModel)
                                ExecuteCommand(new AddIndicatorCommand<FibonacciArcs>(this.chartModel), this.seriesModel);
                            break;
                        }
                    }
                    break;
                case NotifyCollectionChangedAction.Remove:
                    foreach (WpfChartIndicatorPropertyGridModel item in e.OldItems) {
                        // Items whose indicator model is no longer in the series' indicator
                        // collection are skipped, so no remove command is issued for them.
                        if (this.seriesModel.IndicatorCollectionModel.ModelCollection.Contains(item.IndicatorModel)) {
                            RemoveIndicatorCommand command = new RemoveIndicatorCommand(this.chartModel);
                            ((ICommand)command).Execute(item.Indicator);
                            break;
                        }
                    }
                    break;
            }
        }
    }
}
