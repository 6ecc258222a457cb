/*
 * Builds the panes group under a diagram node, holding the default pane and the collection of
 * additional panes. The group cannot be selected and shows in the tree only when the diagram is an
 * XYDiagram2D. The Bar subclass swaps in Bar node types and has no icon.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Model;
using DevExpress.Xpf.Charts.Native;
using System.Windows;

namespace DevExpress.Charts.Designer.Native {
    public class ChartTreePanesModel : ChartTreeModel {
        /// <summary>
        /// Returning false makes ChartTreeRootModel's Selection setter ignore this node.
        /// </summary>
        public override bool IsSelectable {
            get { return false; }
        }
        public ChartTreePanesModel(WpfChartDiagramModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePanesSubnode), dataModel, true) {
            IsItemVisibleInTree = dataModel.Diagram is DevExpress.Xpf.Charts.XYDiagram2D;
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // Children are appended in this order: the default pane, then the additional panes
            // collection.
            this.SyncModel(diagramModel.DefaultPaneModel, model => AddChild(new ChartTreePaneModel(diagramModel.DefaultPaneModel)));
            this.SyncModel(diagramModel.PanesCollectionModel, model => AddChild(new ChartTreePanesCollectionModel(diagramModel.PanesCollectionModel)));
        }
        protected override string GetGlyph() {
            return "Tree/PanesSubnode";
        }
    }
    public class ChartTreePanesModelBar : ChartTreePanesModel {
        public ChartTreePanesModelBar(WpfChartDiagramModel dataModel) : base(dataModel) {
            IsItemVisibleInTree = dataModel.Diagram is DevExpress.Xpf.Charts.XYDiagram2D;
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // The default pane is created with an extra true argument that the base override does
            // not pass.
            this.SyncModel(diagramModel.DefaultPaneModel, model => AddChild(new ChartTreePaneModelBar(diagramModel.DefaultPaneModel, true)));
            this.SyncModel(diagramModel.PanesCollectionModel, model => AddChild(new ChartTreePanesCollectionModelBar(diagramModel.PanesCollectionModel)));
        }
        protected override string GetGlyph() {
            return null;
        }
    }
}
