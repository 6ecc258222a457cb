/*
 * Builds the axes group under a diagram node, holding the primary X and Y axes and the collections
 * of secondary X and Y axes. The group cannot be selected and is shown only for XYDiagram2D,
 * XYDiagram3D and CircularDiagram2D diagrams. GetGlyphPrefix chooses the icon folder for the base
 * node's axis children. The Bar subclass replaces every child with its Bar type, turns off
 * expansion and has no icon.
 */
using System.Text;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.Charts.Model;

namespace DevExpress.Charts.Designer.Native {
    public class ChartTreeAxesModel : ChartTreeModel {
        /// <summary>
        /// Returning false keeps the root's Selection setter from accepting this node.
        /// </summary>
        public override bool IsSelectable {
            get { return false; }
        }
        public ChartTreeAxesModel(WpfChartDiagramModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeAxesSubnode), dataModel, true) {
            IsItemVisibleInTree = dataModel.Diagram is DevExpress.Xpf.Charts.XYDiagram2D || dataModel.Diagram is DevExpress.Xpf.Charts.XYDiagram3D || dataModel.Diagram is DevExpress.Xpf.Charts.CircularDiagram2D;
        }
        /// <summary>
        /// Prepended to the axis icon names, so the base node gives "Tree/AxisX" and "Tree/AxisY".
        /// </summary>
        protected virtual string GetGlyphPrefix() {
            return "Tree/";
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // The fixed indexes 0 to 3 order the children as primary X, primary Y, secondary X
            // collection, secondary Y collection; only the primary axes get the true argument.
            this.SyncModel(diagramModel.PrimaryAxisModelX, model => InsertChild(0, new ChartTreeAxisModel(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePrimaryAxisX), GetGlyphPrefix() + "AxisX", true, diagramModel.PrimaryAxisModelX)));
            this.SyncModel(diagramModel.PrimaryAxisModelY, model => InsertChild(1, new ChartTreeAxisModel(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePrimaryAxisY), GetGlyphPrefix() + "AxisY", true, diagramModel.PrimaryAxisModelY)));

            this.SyncModel(diagramModel.SecondaryAxesCollectionModelX, model => InsertChild(2, new ChartTreeSecondaryAxisXCollectionModel(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeSecondaryAxesCollectionX), GetGlyphPrefix() + "AxisX", diagramModel.SecondaryAxesCollectionModelX)));
            this.SyncModel(diagramModel.SecondaryAxesCollectionModelY, model => InsertChild(3, new ChartTreeSecondaryAxisYCollectionModel(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeSecondaryAxesCollectionY), GetGlyphPrefix() + "AxisY", diagramModel.SecondaryAxesCollectionModelY)));
        }
        protected override string GetGlyph() {
            return "Tree/AxesSubnode";
        }
    }
    public class ChartTreeAxesModelBar : ChartTreeAxesModel {
        /// <summary>
        /// Reports that the Bar axes group need not be expanded.
        /// </summary>
        public override bool NeedExpand { get { return false; } }
        public ChartTreeAxesModelBar(WpfChartDiagramModel dataModel) : base(dataModel) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // Rebuilds the children without calling the base override, keeping the same four index
            // slots but with Bar node types.
            this.SyncModel(diagramModel.PrimaryAxisModelX, model => InsertChild(0, new ChartTreeAxisModelBar(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePrimaryAxisX), diagramModel.PrimaryAxisModelX, true)));
            this.SyncModel(diagramModel.PrimaryAxisModelY, model => InsertChild(1, new ChartTreeAxisModelBar(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePrimaryAxisY), diagramModel.PrimaryAxisModelY, true)));

            // Secondary axis collections get an empty glyph string here, while the primary axis
            // Bar nodes take no glyph argument at all.
            this.SyncModel(diagramModel.SecondaryAxesCollectionModelX, model => InsertChild(2, new ChartTreeAxisXCollectionModelBar(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeSecondaryAxesCollectionX), "", diagramModel.SecondaryAxesCollectionModelX)));
            this.SyncModel(diagramModel.SecondaryAxesCollectionModelY, model => InsertChild(3, new ChartTreeAxisYCollectionModelBar(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeSecondaryAxesCollectionY), "", diagramModel.SecondaryAxesCollectionModelY)));
        }
        protected override string GetGlyphPrefix() {
            return "TreeBar/";
        }
        protected override string GetGlyph() {
            return null;
        }
    }
}
