/*
 * Builds the Bar flavours of the series nodes: a series node, a series template node, a points
 * node and the series collection node that chooses between them. Series children are indicators,
 * titles and a pie total label, plus points for plain series; template nodes hold only indicators.
 * The non-Bar ChartTreeSeriesTemplateModel also lives here and gives template nodes a caption with
 * a localized suffix and a series-type icon.
 */
using System;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Model;
using DevExpress.Xpf.Charts.Native;
using System.Windows;

namespace DevExpress.Charts.Designer.Native {
    public class ChartTreeSeriesModelBar : ChartTreeSeriesModel {
        public override bool NeedExpand { get { return false; } }
        public ChartTreeSeriesModelBar(WpfChartSeriesModel dataModel) : base(dataModel) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartSeriesModel seriesModel = (WpfChartSeriesModel)dataModel;
            // isAutoSeries holds the negation of IsAutoSeries, so neither block runs when the
            // series reports IsAutoSeries as true.
            bool isAutoSeries = !((WpfChartSeriesModel)DataModel).IsAutoSeries;
            // Points are also left out for series templates, which still get indicators, titles
            // and the pie total label.
            if(isAutoSeries && !((WpfChartSeriesModel)DataModel).IsSeriesTemplate) {
                this.SyncModel(seriesModel.SeriesPointCollectionModel, model => AddChild(new ChartTreeSeriesPointsModelBar(seriesModel.SeriesPointCollectionModel)));
            }
            if(isAutoSeries) {
                // The indicator node also receives the chart model, reached through the series'
                // diagram.
                this.SyncModel(seriesModel.IndicatorCollectionModel, model => AddChild(new ChartTreeIndicatorCollectionModelBar(seriesModel.IndicatorCollectionModel, seriesModel.Diagram.ChartModel)));
                this.SyncModel(seriesModel.TitleCollectionModel, model => AddChild(new ChartSeriesTitlesCollectionModelBar(seriesModel.TitleCollectionModel)));
                this.SyncModel(seriesModel.PieTotalLabelModel, model => AddChild(new ChartTreePieTotalLabelModelBar(seriesModel.PieTotalLabelModel)));
            }
       }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreeSeriesTemplateModel : ChartTreeModel {
        public ChartTreeSeriesTemplateModel(WpfChartSeriesModel dataModel) : base(dataModel.Name, dataModel, true) {
            // Template nodes are hidden when the series reports IsAutoSeries.
            IsItemVisibleInTree = !dataModel.IsAutoSeries;
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartSeriesModel seriesModel = (WpfChartSeriesModel)dataModel;
            this.SyncModel(seriesModel.IndicatorCollectionModel, model => AddChild(new ChartTreeIndicatorCollectionModel(seriesModel.IndicatorCollectionModel, seriesModel.Diagram.ChartModel)));
        }
        /// <summary>
        /// For a series model named S1 this returns "S1 (" followed by the localized series
        /// template text and ")"; any other element type gives an empty string.
        /// </summary>
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            var model = dataModel as WpfChartSeriesModel;
            return model != null ? 
                model.Name + " (" + ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.SeriesTemplate) + ")" : 
                string.Empty;
        }
        protected override string GetGlyph() {
            // Chooses the icon from the runtime type of the wrapped Series.
            return GlyphUtils.GetSeriesGlyph(((WpfChartSeriesModel)DataModel).Series.GetType());
        }
    }
    public class ChartTreeSeriesTemplateModelBar : ChartTreeSeriesTemplateModel {
        public ChartTreeSeriesTemplateModelBar(WpfChartSeriesModel dataModel) : base(dataModel) {
            this.IsItemVisibleInTree = !dataModel.IsAutoSeries;
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartSeriesModel seriesModel = (WpfChartSeriesModel)dataModel;
            this.SyncModel(seriesModel.IndicatorCollectionModel, model => AddChild(new ChartTreeIndicatorCollectionModelBar(seriesModel.IndicatorCollectionModel, seriesModel.Diagram.ChartModel)));
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreeSeriesPointsModelBar : ChartTreeModel {
        /// <summary>
        /// Captioned with the fixed, unlocalized text "Points"; it overrides nothing else.
        /// </summary>
        public ChartTreeSeriesPointsModelBar(WpfChartSeriesPointCollectionModel dataModel) : base("Points", dataModel, true) {
        }
    }
    public class ChartTreeSeriesCollectionModelBar : ChartTreeSeriesCollectionModel {
        /// <summary>
        /// Tells the base collection node which node type stands for a series template, matching
        /// the type CreateSeriesTemplateModel returns.
        /// </summary>
        protected override Type SeriesTemplateModelType {
            get { return typeof(ChartTreeSeriesTemplateModelBar); }
        }
        public ChartTreeSeriesCollectionModelBar(WpfChartSeriesCollectionModel dataModel, WpfChartDiagramModel diagramModel) : base(dataModel, diagramModel) {
        }
        protected override ChartTreeModel CreateSeriesTemplateModel(WpfChartSeriesModel seriesTemplateModel) {
            return new ChartTreeSeriesTemplateModelBar(seriesTemplateModel);
        }
        /// <summary>
        /// Ordinary series become ChartTreeSeriesModelBar nodes; the cast throws for non-series
        /// elements.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeSeriesModelBar((WpfChartSeriesModel)dataModel);
        }
        protected override string GetGlyph() {
            return "TreeBar/SeriesCollection";
        }
    }
}
