/*
 * Builds the chart-level node of the structure tree, captioned with the localized chart label. Its
 * children are synchronized from the WpfChartModel's titles, annotations and legends collections.
 * The Bar subclass rebuilds the same layout with Bar node types and puts the diagram node in
 * front.
 */
using DevExpress.Data.Native;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Model;
using DevExpress.Xpf.Charts.Native;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Charts.Designer.Native {
    public abstract class ChartTreeChartModelBase : ChartTreeModel {
        /// <summary>
        /// Casts DataModel on every read, so it throws if the node was built over another element
        /// type.
        /// </summary>
        public WpfChartModel ChartModel { get { return (WpfChartModel)DataModel; } }
        public ChartTreeChartModelBase(ChartModelElement dataModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeChart), dataModel, true) {
        }
        /// <summary>
        /// Each SyncModel call adds its child with AddChild, so the order is titles, annotations,
        /// legends.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartModel model = (WpfChartModel)dataModel;
            this.SyncModel(model.TitleCollectionModel, model1 => AddChild(new ChartTitlesCollectionModel(model1)));
            this.SyncModel(model.AnnotationCollectionModel, model1 => AddChild(new ChartTreeAnnotationsCollectionModel(model1)));
            this.SyncModel(model.LegendCollectionModel, model1 => AddChild(new ChartTreeLegendCollectionModel(model1)));
        }
        protected override string GetGlyph() {
            return "Tree/Chart";
        }
    }
    public class ChartTreeChartModelBar : ChartTreeChartModelBase {
        public ChartTreeChartModelBar(ChartModelElement dataModel)
            : base(dataModel) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartModel chartModel = (WpfChartModel)dataModel;
            // Does not call the base override; the diagram node is inserted at index 0 so it stays
            // above the titles, annotations and legends appended after it.
            this.SyncModel(chartModel.DiagramModel, model => InsertChild(0, new ChartTreeDiagramModelBar(chartModel.DiagramModel)));

            this.SyncModel(chartModel.TitleCollectionModel, model => AddChild(new ChartTitlesCollectionModelBar(model)));
            this.SyncModel(chartModel.AnnotationCollectionModel, model => AddChild(new ChartTreeAnnotationsCollectionModelBar(model)));
            this.SyncModel(chartModel.LegendCollectionModel, model => AddChild(new ChartTreeLegendCollectionModelBar(model)));
        }
        protected override string GetGlyph() {
            return "TreeBar/Chart";
        }
    }
}
