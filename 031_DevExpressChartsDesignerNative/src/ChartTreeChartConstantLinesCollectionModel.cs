/*
 * Defines the tree nodes that each group one kind of chart element: constant lines, additional
 * panes, indicators, axis custom labels, strips and scale breaks. Each node passes a localized
 * caption and its collection data model to ChartTreeCollectionModel. It builds one child node per
 * element in CreateSubnode and names its icon in GetGlyph. Four of the six also build their add
 * command in UpdateCommandsCore from the chart model the base class hands in, and expose it as
 * AddCommand.
 */
using DevExpress.Xpf.Charts;
using System.Windows;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Utils;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Charts.Native;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    public class ChartTreeConstantLinesCollectionModel : ChartTreeCollectionModel {
        /// <summary>
        /// Holds the tree-bar variant of the add command; it stays null, and so does AddCommand,
        /// until UpdateCommandsCore has run.
        /// </summary>
        AddConstantLineToolBarCommand addConstantLineCommand;
        public override ICommand AddCommand { get { return addConstantLineCommand; } }
        public ChartTreeConstantLinesCollectionModel(WpfChartConstantLinesCollectionModel dataModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeConstantLineCollection), dataModel) {
        }
        /// <summary>
        /// Casts the element to a constant line model, so any other element type throws
        /// InvalidCastException; the node caption is the line's TitleText.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeConstantLineModel(((WpfChartConstantLineModel)dataModel).TitleText, dataModel);
        }
        /// <summary>
        /// Keeps the base behaviour, then replaces the add command with a new one bound to the
        /// given chart model; every call makes a fresh command.
        /// </summary>
        protected override void UpdateCommandsCore(WpfChartModel chartModel) {
            base.UpdateCommandsCore(chartModel);
            addConstantLineCommand = new AddConstantLineTreeBarCommand(chartModel);
        }
        protected override string GetGlyph() {
            return "Tree/ConstantLineCollection";
        }
    }
    public class ChartTreePanesCollectionModel : ChartTreeCollectionModel {
        /// <summary>
        /// Null until UpdateCommandsCore sets it, so AddCommand returns null before then.
        /// </summary>
        AddPaneVerticalCommand addPaneCommand;
        public override ICommand AddCommand { get { return addPaneCommand; } }
        public ChartTreePanesCollectionModel(WpfChartPanesCollectionModel dataModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeAdditionalPanelCollection), dataModel) {
        }
        /// <summary>
        /// Pane nodes take only the data model and no caption, unlike constant lines and
        /// indicators.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreePaneModel((WpfChartPaneModel)dataModel);
        }
        protected override void UpdateCommandsCore(WpfChartModel chartModel) {
            base.UpdateCommandsCore(chartModel);
            addPaneCommand = new AddPaneVerticalCommand(chartModel);
        }
        protected override string GetGlyph() {
            return "Tree/PanesSubnode";
        }
    }
    /// <summary>
    /// Unlike the other collections here, the add command is not stored: it is read from the chart
    /// model on every AddCommand access. This node therefore needs the chart model passed to its
    /// constructor and has no UpdateCommandsCore override.
    /// </summary>
    public class ChartTreeIndicatorCollectionModel : ChartTreeCollectionModel {
        WpfChartModel chartModel;
        public override ICommand AddCommand { get { return chartModel.AddIndicatorToolBarCommand; } }
        public ChartTreeIndicatorCollectionModel(WpfChartIndicatorCollectionModel dataModel, WpfChartModel chartModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeIndicatorCollection), dataModel) {
            this.chartModel = chartModel;
        }
        /// <summary>
        /// Captions each indicator node with the indicator model's Name; the cast throws for any
        /// other element type.
        /// </summary>
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeIndicatorModel(((WpfChartIndicatorModel)dataModel).Name, dataModel);
        }
        protected override string GetGlyph() {
            return "Tree/Indicators";
        }
    }
    /// <summary>
    /// Overrides no AddCommand, so the add command is whatever ChartTreeCollectionModel provides;
    /// child captions come from DisplayName.
    /// </summary>
    public class ChartTreeAxisCustomLabelCollectionModel : ChartTreeCollectionModel {
        public ChartTreeAxisCustomLabelCollectionModel(WpfChartAxisCustomLabelCollectionModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeAxisCustomLabelCollection), dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeAxisCustomLabelModel(((WpfChartAxisCustomLabelModel)dataModel).DisplayName, dataModel);
        }
        protected override string GetGlyph() {
            return "Tree/AxisCustomLabelCollection";
        }
    }
    public class ChartTreeStripCollectionModel : ChartTreeCollectionModel {
        /// <summary>
        /// Holds the tree-bar strip command built in UpdateCommandsCore; it is null before that
        /// first call.
        /// </summary>
        AddStripToolBarCommand addScaleStripCommand;
        public override ICommand AddCommand { get { return addScaleStripCommand; } }
        public ChartTreeStripCollectionModel(WpfChartStripCollectionModel dataModel)
            : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeStripCollectionModel), dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeStripModel((WpfChartStripModel)dataModel);
        }
        protected override void UpdateCommandsCore(WpfChartModel chartModel) {
            base.UpdateCommandsCore(chartModel);
            addScaleStripCommand = new AddStripTreeBarCommand(chartModel);
        }
        protected override string GetGlyph() {
            return "Tree/StripCollection";
        }
    }
    public class ChartTreeScaleBreakCollectionModel : ChartTreeCollectionModel {
        /// <summary>
        /// Follows the same pattern as strips: UpdateCommandsCore creates a tree-bar scale break
        /// command on each call, and AddCommand returns it.
        /// </summary>
        AddScaleBreakToolBarCommand addScaleBreakCommand;
        public override ICommand AddCommand { get { return addScaleBreakCommand; } }
        public ChartTreeScaleBreakCollectionModel(WpfChartScaleBreakCollectionModel dataModel) : base(ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.TreeScaleBreakCollectionModel), dataModel) {
        }
        protected override ChartTreeModel CreateSubnode(ChartModelElement dataModel) {
            return new ChartTreeScaleBreakModel((WpfChartScaleBreakModel)dataModel);
        }
        protected override void UpdateCommandsCore(WpfChartModel chartModel) {
            base.UpdateCommandsCore(chartModel);
            addScaleBreakCommand = new AddScaleBreakTreeBarCommand(chartModel);
        }
        protected override string GetGlyph() {
            return "Tree/StripCollection";
        }
    }
}
