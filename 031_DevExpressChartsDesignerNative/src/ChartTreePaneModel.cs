/*
 * Builds the designer's tree nodes for chart model elements such as panes, total labels,
 * indicators, titles, annotations, legends, constant lines, custom labels, strips, scale breaks,
 * axes, the diagram and the chart. Each node wraps a data model passed to its base constructor and
 * reports its display name through GetNameFromDataModel, its icon through GetGlyph and whether it
 * may be removed through CanDeleted. Container nodes get their children in one of two ways:
 * UpdateChildrenCollection hands SyncModel a data model and a callback that adds or inserts a
 * node, while CreateSubnode turns one data element into one node. Each "Bar" subclass keeps its
 * parent's naming and deletion rules, returns a null or "TreeBar/..." glyph and creates Bar-typed
 * children, so a Bar subtree stays Bar-typed all the way down. The file also holds a child
 * selector for the grid tree, a command that sets the root's highlighted item, and a series
 * collection model that creates series models.
 */
namespace DevExpress.Charts.Designer.Native {
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Text;
    using DevExpress.Charts.Native;
    using DevExpress.Mvvm;
    using DevExpress.Xpf.Charts;
    using DevExpress.Xpf.Charts.Model;

    /// <summary>
    /// Pane node. It starts with an empty name, and GetNameFromDataModel fills the name from the
    /// pane model's Name.
    /// </summary>
    public class ChartTreePaneModel : ChartTreeModel {
        protected override bool CanDeleted { get { return true; } }

        public ChartTreePaneModel(WpfChartPaneModel dataModel) : base(String.Empty, dataModel, true) {
        }
        /// <summary>
        /// The stacked-bar total label is the only child this node tracks. The callback ignores its
        /// model argument and reads paneModel.StackedBarTotalLabelModel again to build a plain
        /// label node.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartPaneModel paneModel = (WpfChartPaneModel)dataModel;
            SyncModel<WpfChartStackedBarTotalLabelModel>(paneModel.StackedBarTotalLabelModel, model => AddChild(new ChartTreeStackedBarTotalLabelModel(paneModel.StackedBarTotalLabelModel)));
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartPaneModel)dataModel).Name;
        }
        protected override string GetGlyph() {
            return "Tree/Pane";
        }
    }
    /// <summary>
    /// Keeps the pane naming and deletability of ChartTreePaneModel, but returns a null glyph and
    /// gives the total label child its Bar variant.
    /// </summary>
    public class ChartTreePaneModelBar : ChartTreePaneModel {

        public ChartTreePaneModelBar(WpfChartPaneModel dataModel, bool isDefaultPane) : base(dataModel) {
        }
        /// <summary>
        /// Same sync as the base override, except that the node added for the pane's stacked-bar
        /// total label is ChartTreeStackedBarTotalLabelModelBar.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartPaneModel paneModel = (WpfChartPaneModel)dataModel;
            SyncModel<WpfChartStackedBarTotalLabelModel>(paneModel.StackedBarTotalLabelModel, model => AddChild(new ChartTreeStackedBarTotalLabelModelBar(paneModel.StackedBarTotalLabelModel)));
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreePanesCollectionModelBar : ChartTreePanesCollectionModel {

        public ChartTreePanesCollectionModelBar(WpfChartPanesCollectionModel dataModel) : base(dataModel) {
        }
        /// <summary>
        /// Every element of the panes collection becomes a Bar pane node, with false passed as
        /// isDefaultPane. A non-WpfChartPaneModel element makes the cast throw
        /// InvalidCastException.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreePaneModelBar((WpfChartPaneModel)dataModel, false);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// The title is the localized TreePieTotalLabelModel string, fixed when the node is built.
    /// Unlike the pane node, this class has no GetNameFromDataModel override.
    /// </summary>
    public class ChartTreePieTotalLabelModel : ChartTreeModel {
        public ChartTreePieTotalLabelModel(PieTotalLabelModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreePieTotalLabelModel), dataModel, true) {
        }
        protected override string GetGlyph() {
            return "Tree/PieTotalLabel";
        }
    }
    public class ChartTreePieTotalLabelModelBar : ChartTreePieTotalLabelModel {

        public ChartTreePieTotalLabelModelBar(PieTotalLabelModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Localized fixed title like the pie total label node, and it returns the same
    /// "Tree/PieTotalLabel" glyph string.
    /// </summary>
    public class ChartTreeStackedBarTotalLabelModel : ChartTreeModel {
        public ChartTreeStackedBarTotalLabelModel(WpfChartStackedBarTotalLabelModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeStackedBarTotalLabelModel), dataModel, true) {
        }
        protected override string GetGlyph() {
            return "Tree/PieTotalLabel";
        }
    }
    public class ChartTreeStackedBarTotalLabelModelBar : ChartTreeStackedBarTotalLabelModel {

        public ChartTreeStackedBarTotalLabelModelBar(WpfChartStackedBarTotalLabelModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Indicator collection node whose subnodes are Bar indicator nodes and whose own glyph is
    /// null.
    /// </summary>
    public class ChartTreeIndicatorCollectionModelBar : ChartTreeIndicatorCollectionModel {

        public ChartTreeIndicatorCollectionModelBar(WpfChartIndicatorCollectionModel dataModel, WpfChartModel chartModel) : base(dataModel, chartModel) {
        }
        /// <summary>
        /// The initial name is read from the indicator model's Name when the subnode is built. An
        /// element that is not a WpfChartIndicatorModel makes the cast throw.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeIndicatorModelBar(((WpfChartIndicatorModel)dataModel).Name, dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Deletable indicator node. It gets an explicit initial name, and GetNameFromDataModel gives
    /// the current Name of the indicator model.
    /// </summary>
    public class ChartTreeIndicatorModel : ChartTreeModel {
        protected override bool CanDeleted { get { return true; } }

        public ChartTreeIndicatorModel(string name, ChartModelElement dataModel) : base(name, dataModel, true) {
        }
        /// <summary>
        /// Reads the name from the data model on each call, so it follows renames of the indicator
        /// model instead of the name passed to the constructor.
        /// </summary>
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            WpfChartIndicatorModel indicatorModel = (WpfChartIndicatorModel)dataModel;
            return indicatorModel.Name;
        }
        protected override string GetGlyph() {
            return "Tree/Indicator";
        }
    }
    public class ChartTreeIndicatorModelBar : ChartTreeIndicatorModel {

        public ChartTreeIndicatorModelBar(string name, ChartModelElement dataModel) : base(name, dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Both Bar title collections create ChartTreeTitleModelBar subnodes. This one reports the
    /// "TreeBar/TitleCollection" glyph, and the series variant below returns null.
    /// </summary>
    public class ChartTitlesCollectionModelBar : ChartTitlesCollectionModel {

        public ChartTitlesCollectionModelBar(WpfChartTitleCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeTitleModelBar((WpfChartTitleModel)dataModel);
        }
        protected override string GetGlyph() {
            return "TreeBar/TitleCollection";
        }
    }
    public class ChartSeriesTitlesCollectionModelBar : ChartTitlesCollectionModel {

        public ChartSeriesTitlesCollectionModelBar(WpfChartTitleCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeTitleModelBar((WpfChartTitleModel)dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Title node. Both the initial name and the name from GetNameFromDataModel come from the title
    /// model's DisplayName.
    /// </summary>
    public class ChartTitleModel : ChartTreeModel {
        protected override bool CanDeleted { get { return true; } }

        /// <summary>
        /// The constructor reads dataModel.DisplayName before the base call, so a null dataModel
        /// throws NullReferenceException here.
        /// </summary>
        public ChartTitleModel(WpfChartTitleModel dataModel) : base(dataModel.DisplayName, dataModel, true) {
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartTitleModel)dataModel).DisplayName;
        }
        protected override string GetGlyph() {
            return "Tree/Title";
        }
    }
    public class ChartTreeTitleModelBar : ChartTitleModel {

        public ChartTreeTitleModelBar(WpfChartTitleModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Annotation collection node with the "TreeBar/AnnotationCollection" glyph. Each annotation
    /// element becomes a ChartTreeAnnotationModelBar.
    /// </summary>
    public class ChartTreeAnnotationsCollectionModelBar : ChartTreeAnnotationsCollectionModel {

        public ChartTreeAnnotationsCollectionModelBar(WpfChartAnnotationCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeAnnotationModelBar((WpfChartAnnotationModel)dataModel);
        }
        protected override string GetGlyph() {
            return "TreeBar/AnnotationCollection";
        }
    }
    /// <summary>
    /// Deletable annotation node, named from DisplayName both at construction and when the name is
    /// read again from the data model.
    /// </summary>
    public class ChartTreeAnnotationModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }
        public ChartTreeAnnotationModel(WpfChartAnnotationModel dataModel) : base(dataModel.DisplayName, dataModel, true) {
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartAnnotationModel)dataModel).DisplayName;
        }
        protected override string GetGlyph() {
            return "Tree/Annotation";
        }
    }
    public class ChartTreeAnnotationModelBar : ChartTreeAnnotationModel {

        public ChartTreeAnnotationModelBar(WpfChartAnnotationModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Legend collection node with the "TreeBar/LegendCollection" glyph. Each WpfChartLegendModel
    /// element becomes a Bar legend node.
    /// </summary>
    public class ChartTreeLegendCollectionModelBar : ChartTreeLegendCollectionModel {

        public ChartTreeLegendCollectionModelBar(WpfChartLegendCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeLegendModelBar((WpfChartLegendModel)dataModel);
        }
        protected override string GetGlyph() {
            return "TreeBar/LegendCollection";
        }
    }
    /// <summary>
    /// Legend node that starts with an empty name. GetNameFromDataModel supplies the legend model's
    /// Name.
    /// </summary>
    public class ChartTreeLegendModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }

        public ChartTreeLegendModel(WpfChartLegendModel dataModel) : base(String.Empty, dataModel, true) {
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartLegendModel)dataModel).Name;
        }
        protected override string GetGlyph() {
            return "Tree/Legend";
        }
    }
    public class ChartTreeLegendModelBar : ChartTreeLegendModel {

        public ChartTreeLegendModelBar(WpfChartLegendModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Each constant line subnode is named from the line's TitleText when it is created.
    /// </summary>
    public class ChartTreeConstantLinesCollectionModelBar : ChartTreeConstantLinesCollectionModel {
        public ChartTreeConstantLinesCollectionModelBar(WpfChartConstantLinesCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeConstantLineModelBar(((WpfChartConstantLineModel)dataModel).TitleText, dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Deletable constant line node. Its name comes from WpfChartConstantLineModel.TitleText, so an
    /// empty title gives an empty node name.
    /// </summary>
    public class ChartTreeConstantLineModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }

        public ChartTreeConstantLineModel(string name, ChartModelElement dataModel) : base(name, dataModel, true) {
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartConstantLineModel)dataModel).TitleText;
        }
        protected override string GetGlyph() {
            return "Tree/ConstantLine";
        }
    }
    public class ChartTreeConstantLineModelBar : ChartTreeConstantLineModel {

        public ChartTreeConstantLineModelBar(string name, ChartModelElement dataModel) : base(name, dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Custom label subnodes take DisplayName as their name when they are created.
    /// </summary>
    public class ChartTreeAxisCustomLabelCollectionModelBar : ChartTreeAxisCustomLabelCollectionModel {
        public ChartTreeAxisCustomLabelCollectionModelBar(WpfChartAxisCustomLabelCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeAxisCustomLabelModelBar(((WpfChartAxisCustomLabelModel)dataModel).DisplayName, dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Custom label node with no GetNameFromDataModel override, so its name is whatever the creator
    /// passes, such as DisplayName from the Bar collection node above.
    /// </summary>
    public class ChartTreeAxisCustomLabelModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }

        public ChartTreeAxisCustomLabelModel(string name, ChartModelElement dataModel) : base(name, dataModel, true) {
        }
        protected override string GetGlyph() {
            return "Tree/CustomLabel";
        }
    }
    public class ChartTreeAxisCustomLabelModelBar : ChartTreeAxisCustomLabelModel {

        public ChartTreeAxisCustomLabelModelBar(string name, ChartModelElement dataModel) : base(name, dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreeStripCollectionModelBar : ChartTreeStripCollectionModel {

        public ChartTreeStripCollectionModelBar(WpfChartStripCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeStripModelBar((WpfChartStripModel)dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Strip node. It is built with the localized TreeStripModel text, but GetNameFromDataModel
    /// returns the strip's LegendText instead.
    /// </summary>
    public class ChartTreeStripModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }

        public ChartTreeStripModel(WpfChartStripModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeStripModel), dataModel, true) {
        }
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            return ((WpfChartStripModel)dataModel).LegendText;
        }
        protected override string GetGlyph() {
            return "Tree/Strip";
        }
    }
    public class ChartTreeStripModelBar : ChartTreeStripModel {

        public ChartTreeStripModelBar(WpfChartStripModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreeScaleBreakCollectionModelBar : ChartTreeScaleBreakCollectionModel {

        public ChartTreeScaleBreakCollectionModelBar(WpfChartScaleBreakCollectionModel dataModel) : base(dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeScaleBreakModelBar((WpfChartScaleBreakModel)dataModel);
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Scale break node with a fixed localized name and no name override. It returns the same
    /// "Tree/Strip" glyph string as strip nodes.
    /// </summary>
    public class ChartTreeScaleBreakModel : ChartTreeModel {
        protected override bool CanDeleted {
            get {
                return true;
            }
        }

        public ChartTreeScaleBreakModel(WpfChartScaleBreakModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeScaleBreakModel), dataModel, true) {
        }
        protected override string GetGlyph() {
            return "Tree/Strip";
        }
    }
    public class ChartTreeScaleBreakModelBar : ChartTreeScaleBreakModel {

        public ChartTreeScaleBreakModelBar(WpfChartScaleBreakModel dataModel) : base(dataModel) {
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    /// <summary>
    /// Axis node. Its glyph and primary flag come from the caller, and visibility and the toggle
    /// command depend on the wrapped axis.
    /// </summary>
    public class ChartTreeAxisModel : ChartTreeModel {
        /// <summary>
        /// Set once in the constructor. Primary axes report CanDeleted false, and secondary axes
        /// report true.
        /// </summary>
        private readonly bool isPrimaryAxis;
        /// <summary>
        /// The glyph string passed in by the caller; GetGlyph returns it unchanged.
        /// </summary>
        private readonly string glyph;
        /// <summary>
        /// Stays null unless UpdateCommandsCore finds an Axis2D or CircularAxisY2D, so
        /// ToggleVisibleCommand can be null for other axis kinds.
        /// </summary>
        ToggleAxisVisibilityBarCommand toggleAxisVisibilityCommand;
        /// <summary>
        /// Read from the axis model on each get, so the node tracks the model's visibility and
        /// stores no copy of it.
        /// </summary>
        public override bool IsVisible {
            get {
                return ((WpfChartAxisModel)DataModel).IsVisible;
            }
        }
        protected override bool CanDeleted {
            get {
                return !isPrimaryAxis;
            }
        }
        public override System.Windows.Input.ICommand ToggleVisibleCommand {
            get {
                return toggleAxisVisibilityCommand;
            }
        }

        /// <summary>
        /// The fields are assigned only after the base constructor returns. Glyph is therefore set
        /// again here from GetGlyph once glyph holds the passed value, and UpdateCommands runs last
        /// so the commands see the finished node.
        /// </summary>
        public ChartTreeAxisModel(string name, string glyph, bool isPrimaryAxis, WpfChartAxisModel dataModel) : base(name, dataModel, true) {
            this.glyph = glyph;
            this.isPrimaryAxis = isPrimaryAxis;
            Glyph = GetGlyph();
            UpdateCommands();
        }
        /// <summary>
        /// Adds plain nodes for the axis's constant lines, strips and scale breaks, in that order.
        /// ChartTreeAxisModelBar replaces these with Bar collection nodes.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartAxisModel axisModel = (WpfChartAxisModel)dataModel;
            SyncModel<WpfChartConstantLinesCollectionModel>(axisModel.ConstantLinesCollectionModel, model => AddChild(new ChartTreeConstantLinesCollectionModel(axisModel.ConstantLinesCollectionModel)));
            SyncModel<WpfChartStripCollectionModel>(axisModel.StripCollectionModel, model => AddChild(new ChartTreeStripCollectionModel(axisModel.StripCollectionModel)));
            SyncModel<WpfChartScaleBreakCollectionModel>(axisModel.ScaleBreakCollectionModel, model => AddChild(new ChartTreeScaleBreakCollectionModel(axisModel.ScaleBreakCollectionModel)));
        }
        /// <summary>
        /// A non-empty BaseName takes priority. For example, a Bar secondary axis built with
        /// string.Empty falls through to the axis model's Name, while an axis built with a fixed
        /// name keeps that name.
        /// </summary>
        protected override string GetNameFromDataModel(ChartModelElement dataModel) {
            if (string.IsNullOrEmpty(BaseName))
                return ((WpfChartAxisModel)dataModel).Name;
            else
                return BaseName;
        }
        protected override string GetGlyph() {
            return glyph;
        }
        /// <summary>
        /// Runs the base command setup first and then decides about the toggle command. For Axis2D
        /// or CircularAxisY2D a new command is built on every call, and for other axes the field
        /// keeps whatever it already held.
        /// </summary>
        protected override void UpdateCommandsCore(WpfChartModel chartModel) {
            base.UpdateCommandsCore(chartModel);
            AxisBase axis = ((WpfChartAxisModel)DataModel).Axis;
            if (axis is Axis2D || axis is CircularAxisY2D)
                toggleAxisVisibilityCommand = new ToggleAxisVisibilityBarCommand(chartModel);
        }
    }
    /// <summary>
    /// Bar axis node. It passes "" as the glyph, but its GetGlyph override returns null, so the
    /// Glyph set in the base constructor ends up null.
    /// </summary>
    public class ChartTreeAxisModelBar : ChartTreeAxisModel {
        public override bool IsVisible {
            get {
                return ((WpfChartAxisModel)DataModel).IsVisible;
            }
        }

        public ChartTreeAxisModelBar(string name, WpfChartAxisModel dataModel, bool isPrimaryAxis) : base(name, "", isPrimaryAxis, dataModel) {
        }
        /// <summary>
        /// Same three collections as the base override, but each one is wrapped in its Bar
        /// collection node so the subtree stays Bar-typed.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            WpfChartAxisModel axisModel = (WpfChartAxisModel)dataModel;
            var chartModel = dataModel.GetParent<WpfChartModel>();
            SyncModel<WpfChartConstantLinesCollectionModel>(axisModel.ConstantLinesCollectionModel, model => AddChild(new ChartTreeConstantLinesCollectionModelBar(axisModel.ConstantLinesCollectionModel)));
            SyncModel<WpfChartStripCollectionModel>(axisModel.StripCollectionModel, model => AddChild(new ChartTreeStripCollectionModelBar(axisModel.StripCollectionModel)));
            SyncModel<WpfChartScaleBreakCollectionModel>(axisModel.ScaleBreakCollectionModel, model => AddChild(new ChartTreeScaleBreakCollectionModelBar(axisModel.ScaleBreakCollectionModel)));
        }
        protected override string GetGlyph() {
            return null;
        }
    }
    public class ChartTreeAxisXCollectionModelBar : ChartTreeSecondaryAxisXCollectionModel {

        public ChartTreeAxisXCollectionModelBar(string name, string glyph, WpfChartSecondaryAxesCollectionModelX dataModel) : base(name, glyph, dataModel) {
        }
        /// <summary>
        /// Secondary X axes become Bar axis nodes with an empty name, which makes
        /// GetNameFromDataModel use the axis Name, and with isPrimaryAxis false, so they can be
        /// deleted.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeAxisModelBar(string.Empty, (WpfChartAxisModel)dataModel, false);
        }
    }
    public class ChartTreeAxisYCollectionModelBar : ChartTreeSecondaryAxisYCollectionModel {

        public ChartTreeAxisYCollectionModelBar(string name, string glyph, WpfChartSecondaryAxesCollectionModelY dataModel) : base(name, glyph, dataModel) {
        }
        /// <summary>
        /// Same mapping as the X collection. Every secondary Y axis is named from its model and is
        /// deletable.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeAxisModelBar(string.Empty, (WpfChartAxisModel)dataModel, false);
        }
    }
    /// <summary>
    /// Tells the grid's tree view how to find child rows for each item.
    /// </summary>
    public class ChartTreeModelItemSelector : DevExpress.Xpf.Grid.IChildNodesSelector {
        #region IChildNodesSelector Members
        public System.Collections.IEnumerable SelectChildren(object item) {
            // A ChartTreeModel gives its live Children collection. Any other object, null
            // included, gets a new empty collection, so the grid never receives null.
            var children = item is ChartTreeModel ? ((ChartTreeModel)item).Children : new System.Collections.ObjectModel.ObservableCollection<ChartTreeModel>();
            return children;
        }

        #endregion
    }
    /// <summary>
    /// Root-level chart node that adds the diagram node on top of what the base chart node builds.
    /// </summary>
    public class ChartTreeChartModel : ChartTreeChartModelBase {
        public ChartTreeChartModel(ChartModelElement dataModel) : base(dataModel) {
        }

        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            base.UpdateChildrenCollection(dataModel);
            WpfChartModel chartModel = (WpfChartModel)dataModel;
            // Runs after the base sync and inserts at index 0, so the diagram node comes before
            // the children the base class added.
            SyncModel<WpfChartDiagramModel>(chartModel.DiagramModel, model => InsertChild(0, new ChartTreeDiagramModel(chartModel.DiagramModel)));
        }
    }
    public class ChartTreeDiagramModel : ChartTreeDiagramModelBase {
        public ChartTreeDiagramModel(WpfChartDiagramModel dataModel) : base(dataModel) {
        }
        /// <summary>
        /// Runs the base sync first and then places the series collection node at index 0 of the
        /// diagram's children.
        /// </summary>
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            base.UpdateChildrenCollection(dataModel);
            WpfChartDiagramModel diagramModel = (WpfChartDiagramModel)dataModel;
            // The series collection node gets the diagram model as well as the series collection.
            SyncModel<WpfChartSeriesCollectionModel>(diagramModel.SeriesCollectionModel, model => InsertChild(0, new ChartTreeSeriesCollectionModel(diagramModel.SeriesCollectionModel, diagramModel)));
        }
    }
    /// <summary>
    /// Command that moves the highlight on the tree root to the node passed as its parameter.
    /// </summary>
    public class ChangeHighlightItemCommand : System.Windows.Input.ICommand {
        /// <summary>
        /// Private backing delegate for ICommand.CanExecuteChanged. Handlers are added and removed
        /// only through the explicit interface event below.
        /// </summary>
        event EventHandler canExecuteChanged;
        readonly ChartTreeRootModel treeRootModel;

        public ChangeHighlightItemCommand(ChartTreeRootModel treeRootModel) {
            this.treeRootModel = treeRootModel;
            if(canExecuteChanged != null)
                canExecuteChanged(this, EventArgs.Empty);
        }
        #region ICommand Members

        /// <summary>
        /// Implemented explicitly, so subscribers must hold the command as ICommand to attach
        /// handlers.
        /// </summary>
        event EventHandler System.Windows.Input.ICommand.CanExecuteChanged {
            add { canExecuteChanged += value; }
            remove { canExecuteChanged -= value; }
        }

        /// <summary>
        /// Enabled only for ChartTreeModel instances. Null and objects of any other type return
        /// false.
        /// </summary>
        public bool CanExecute(object parameter) {
            return parameter is ChartTreeModel;
        }

        /// <summary>
        /// Relies on CanExecute having been checked. A non-null object of another type throws
        /// InvalidCastException, while null passes the cast and clears HighlightItem.
        /// </summary>
        public void Execute(object parameter) {
            treeRootModel.HighlightItem = (ChartTreeModel)parameter;
        }

        #endregion
    }
    /// <summary>
    /// Collection model for a chart's series. The base class holds the parent element and the
    /// SeriesCollection, and CreateModel wraps each series.
    /// </summary>
    public class WpfChartSeriesCollectionModel : ChartElementCollectionModelBase {

        public WpfChartSeriesCollectionModel(ChartModelElement parent, DevExpress.Xpf.Charts.SeriesCollection seriesCollection)
            : base(parent, seriesCollection) {
        }

        /// <summary>
        /// Every element is cast to Series and wrapped in a WpfChartSeriesModel whose parent is
        /// this collection. Any other element type makes the cast throw.
        /// </summary>
        protected override ChartModelElement CreateModel(object chartElement, int index) {
            return new WpfChartSeriesModel(this, (DevExpress.Xpf.Charts.Series)chartElement);
        }
    }
}
