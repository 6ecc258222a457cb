/*
 * Builds the diagram node of the structure tree, whose caption and icon come from the runtime type
 * of the wrapped diagram; CanDeleted lets it be deleted. Its children are an axes group and a
 * panes group. The Bar subclass uses Bar group types and adds the series collection on top.
 */
using System.Windows;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Model;
using DevExpress.Xpf.Charts.Native;
using System.ComponentModel;

namespace DevExpress.Charts.Designer.Native {
    public abstract class ChartTreeDiagramModelBase : ChartTreeModel {
        protected override bool CanDeleted { get { return true; } }
        public ChartTreeDiagramModelBase(WpfChartDiagramModel dataModel)
            : base(ChartDesignerLocalizer.GetLocalizedDiagramTypeName(dataModel.Diagram.GetType()), dataModel, true) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // Both groups wrap the same diagram model, so each SyncModel call also passes the node
            // type it is meant to match.
            this.SyncModel(diagramModel, typeof(ChartTreeAxesModel), model => AddChild(new ChartTreeAxesModel(diagramModel)));
            this.SyncModel(diagramModel, typeof(ChartTreePanesModel), model => AddChild(new ChartTreePanesModel(diagramModel)));
        }
        protected override string GetGlyph() {
            return GlyphUtils.GetTreeDiagramTypeGlyph(((WpfChartDiagramModel)DataModel).Diagram.GetType());
        }
    }
    public class ChartTreeDiagramModelBar : ChartTreeDiagramModelBase {
        public ChartTreeDiagramModelBar(WpfChartDiagramModel dataModel) : base(dataModel) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            this.SyncModel(diagramModel, typeof(ChartTreeAxesModelBar), model => AddChild(new ChartTreeAxesModelBar(diagramModel)));
            this.SyncModel(diagramModel, typeof(ChartTreePanesModelBar), model => AddChild(new ChartTreePanesModelBar(diagramModel)));
            // Inserted at index 0 after the axes and panes groups were appended, so series come
            // first in the Bar tree.
            this.SyncModel(diagramModel.SeriesCollectionModel, model => InsertChild(0, new ChartTreeSeriesCollectionModelBar(diagramModel.SeriesCollectionModel, diagramModel)));
        }
        protected override string GetGlyph() {
            return GlyphUtils.GetTreeBarDiagramTypeGlyph(((WpfChartDiagramModel)DataModel).Diagram.GetType());
        }
    }
}
