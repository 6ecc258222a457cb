// Stand-in for the chart designer's commands (the rest of the designer assembly that fragment 031 belongs to): each command changes the
// chart, returns a history item that can undo and redo the change, and the chart model keeps the history. The design-time model
// (IModelItem) is only the contract that the commands write to.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.Mvvm.UI.Native.ViewGenerator.Model;
using DevExpress.Xpf.Charts;

namespace DevExpress.Mvvm.UI.Native.ViewGenerator.Model {
    public interface IModelItem {
        object Instance { get; }
        IModelEditingContext Context { get; }
        IModelPropertyCollection Properties { get; }
    }
    public interface IModelEditingContext { IModelItem CreateItem(Type type); }
    public interface IModelPropertyCollection { IModelProperty this[string propertyName] { get; } }
    public interface IModelProperty {
        string Name { get; }
        IModelItem Value { get; }
        IModelItemCollection Collection { get; }
        void SetValue(object value);
    }
    public interface IModelItemCollection { void Add(IModelItem item); }
    /// <summary>What the design surface offers the commands; nothing is asked of it here.</summary>
    public interface IDesignTimeProvider { }
}

namespace DevExpress.Charts.Designer.Native {
    public class ElementIndexItem {
        public ElementIndexItem(string name, int index) { Name = name; Index = index; }
        public string Name { get; private set; }
        public int Index { get; private set; }
    }
    /// <summary>What a command was run with, so that the run can be repeated on another chart.</summary>
    public class ExecuteCommandInfo {
        readonly Dictionary<string, int> indexByName = new Dictionary<string, int>();
        public ExecuteCommandInfo(object parameter, object additionalInfo = null, params ElementIndexItem[] indexes) {
            Parameter = parameter;
            AdditionalInfo = additionalInfo;
            foreach(ElementIndexItem item in indexes) indexByName[item.Name] = item.Index;
        }
        public object Parameter { get; private set; }
        public object AdditionalInfo { get; private set; }
        public Dictionary<string, int> IndexByNameDictionary { get { return indexByName; } }
    }
    public class HistoryItem {
        public HistoryItem(ExecuteCommandInfo executeCommandInfo, ChartCommandBase command, object targetObject, object oldValue, object newValue) {
            ExecuteCommandInfo = executeCommandInfo;
            Command = command;
            TargetObject = targetObject;
            OldValue = oldValue;
            NewValue = newValue;
        }
        protected HistoryItem() { }
        public ExecuteCommandInfo ExecuteCommandInfo { get; private set; }
        public ChartCommandBase Command { get; private set; }
        public object TargetObject { get; private set; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
        public virtual object Undo() { return Command.UndoInternal(this); }
        public virtual object Redo() { return Command.RedoInternal(this); }
    }
    /// <summary>Several changes made by one command: undone last first.</summary>
    public class CompositeHistoryItem : HistoryItem {
        readonly List<HistoryItem> historyItems = new List<HistoryItem>();
        public List<HistoryItem> HistoryItems { get { return historyItems; } }
        public override object Undo() {
            object result = null;
            for(int i = historyItems.Count - 1; i >= 0; i--) result = historyItems[i].Undo();
            return result;
        }
        public override object Redo() {
            object result = null;
            foreach(HistoryItem item in historyItems) result = item.Redo();
            return result;
        }
    }
    public class CommandResult {
        public CommandResult(HistoryItem historyItem, object selectedChartObject = null) { HistoryItem = historyItem; SelectedChartObject = selectedChartObject; }
        public HistoryItem HistoryItem { get; private set; }
        public object SelectedChartObject { get; private set; }
    }
    /// <summary>The changes made so far, for undo and redo.</summary>
    public class CommandHistory {
        readonly Stack<HistoryItem> undoStack = new Stack<HistoryItem>();
        readonly Stack<HistoryItem> redoStack = new Stack<HistoryItem>();
        public bool CanUndo { get { return undoStack.Count > 0; } }
        public bool CanRedo { get { return redoStack.Count > 0; } }
        public void Add(HistoryItem item) {
            undoStack.Push(item);
            redoStack.Clear();
        }
        public object Undo() {
            HistoryItem item = undoStack.Pop();
            redoStack.Push(item);
            return item.Undo();
        }
        public object Redo() {
            HistoryItem item = redoStack.Pop();
            undoStack.Push(item);
            return item.Redo();
        }
    }

    public abstract class ChartCommandBase : ICommand {
        readonly WpfChartModel chartModel;
        protected ChartCommandBase(WpfChartModel chartModel) { this.chartModel = chartModel; }
        public WpfChartModel ChartModel { get { return chartModel; } }
        /// <summary>The chart that the designer shows and edits.</summary>
        protected ChartControl PreviewChart { get { return chartModel.Chart; } }
        public virtual string Caption { get { return GetType().Name; } }
        public virtual string ImageName { get { return null; } }
        public virtual string Description { get { return Caption; } }
        protected virtual bool CanExecute(object parameter) { return true; }
        public abstract CommandResult RuntimeExecute(object parameter);
        protected abstract object RuntimeUndo(HistoryItem historyItem);
        protected abstract object RuntimeRedo(HistoryItem historyItem);
        /// <summary>Repeats the change on another chart.</summary>
        public virtual void RuntimeApply(ChartControl chartControl, HistoryItem historyItem) { }
        /// <summary>Repeats the change on the design-time model of a chart.</summary>
        public virtual void DesigntimeApply(IModelItem chartModelItem, HistoryItem historyItem, IDesignTimeProvider designTimeProvider) { }
        internal object UndoInternal(HistoryItem historyItem) { return RuntimeUndo(historyItem); }
        internal object RedoInternal(HistoryItem historyItem) { return RuntimeRedo(historyItem); }
        public event EventHandler CanExecuteChanged { add { CommandManager.RequerySuggested += value; } remove { CommandManager.RequerySuggested -= value; } }
        bool ICommand.CanExecute(object parameter) { return CanExecute(parameter); }
        /// <summary>Runs the command, keeps its history item, and brings the models up to date.</summary>
        public void Execute(object parameter) {
            if(!CanExecute(parameter)) return;
            CommandResult result = RuntimeExecute(parameter);
            if(result == null) return;
            if(result.HistoryItem != null) chartModel.History.Add(result.HistoryItem);
            chartModel.Update();
            ChartModelElement selected = chartModel.PerformFullSearch(result.SelectedChartObject);
            if(selected != null) chartModel.SelectedModel = selected;
        }
    }

    /// <summary>Sets a property of a chart part, given as a path from the part; undo puts the old value back.</summary>
    public class SetPropertyInfo {
        public SetPropertyInfo(ChartModelElement modelElement, string propertyPath, object value) { ModelElement = modelElement; PropertyPath = propertyPath; Value = value; }
        public ChartModelElement ModelElement { get; private set; }
        public string PropertyPath { get; private set; }
        public object Value { get; private set; }
    }
    public abstract class SetObjectPropertyCommandBase : ChartCommandBase {
        readonly object target;
        protected SetObjectPropertyCommandBase(WpfChartModel chartModel, object target = null) : base(chartModel) { this.target = target; }
        protected virtual object GetTarget(SetPropertyInfo info) {
            if(target != null) return target;
            ChartModelElement model = info.ModelElement ?? ChartModel.SelectedModel;
            return model != null ? model.ChartElement : null;
        }
        public override CommandResult RuntimeExecute(object parameter) {
            SetPropertyInfo info = (SetPropertyInfo)parameter;
            object owner;
            PropertyInfo property = Resolve(GetTarget(info), info.PropertyPath, out owner);
            object oldValue = property.GetValue(owner, null);
            property.SetValue(owner, info.Value, null);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, owner, oldValue, info.Value));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { return Set(historyItem, historyItem.OldValue); }
        protected override object RuntimeRedo(HistoryItem historyItem) { return Set(historyItem, historyItem.NewValue); }
        object Set(HistoryItem historyItem, object value) {
            SetPropertyInfo info = (SetPropertyInfo)historyItem.ExecuteCommandInfo.Parameter;
            string path = info.PropertyPath;
            PropertyInfo property = historyItem.TargetObject.GetType().GetProperty(path.Substring(path.LastIndexOf('.') + 1));
            property.SetValue(historyItem.TargetObject, value, null);
            return historyItem.TargetObject;
        }
        static PropertyInfo Resolve(object target, string path, out object owner) {
            if(target == null) throw new InvalidOperationException("No chart part to set " + path + " on.");
            string[] names = path.Split('.');
            owner = target;
            for(int i = 0; i < names.Length - 1; i++) {
                owner = owner.GetType().GetProperty(names[i]).GetValue(owner, null);
                if(owner == null) throw new InvalidOperationException(string.Join(".", names, 0, i + 1) + " is not set.");
            }
            PropertyInfo property = owner.GetType().GetProperty(names[names.Length - 1]);
            if(property == null) throw new ArgumentException("No property " + path + " on " + target.GetType().Name, "path");
            return property;
        }
    }
    public class SetChartPropertyCommand : SetObjectPropertyCommandBase { public SetChartPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetAxisPropertyCommand : SetObjectPropertyCommandBase { public SetAxisPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetLegendPropertyCommand : SetObjectPropertyCommandBase { public SetLegendPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetAnnotationPropertyCommand : SetObjectPropertyCommandBase { public SetAnnotationPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetSeriesPropertyCommand : SetObjectPropertyCommandBase { public SetSeriesPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetIndicatorPropertyCommand : SetObjectPropertyCommandBase { public SetIndicatorPropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetPanePropertyCommand : SetObjectPropertyCommandBase { public SetPanePropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetTitlePropertyCommand : SetObjectPropertyCommandBase { public SetTitlePropertyCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class SetCustomLegendItemPropertyCommand : SetObjectPropertyCommandBase {
        public SetCustomLegendItemPropertyCommand(WpfChartModel chartModel, CustomLegendItem item) : base(chartModel, item) { }
    }
    public class SetWorkTimeRulePropertyCommand : SetObjectPropertyCommandBase {
        public SetWorkTimeRulePropertyCommand(WpfChartModel chartModel, WorkTimeRule workTimeRule) : base(chartModel, workTimeRule) { }
    }
    public class SetTimeIntervalPropertyCommand : SetObjectPropertyCommandBase {
        public SetTimeIntervalPropertyCommand(WpfChartModel chartModel, WorkTimeRule workTimeRule, TimeInterval timeInterval) : base(chartModel, timeInterval) { }
    }
    /// <summary>Sets a range limit of the selected axis; ScaleType says how the editor shows the value.</summary>
    public abstract class SetAxisRangeValueCommandBase : SetObjectPropertyCommandBase {
        readonly string path;
        protected SetAxisRangeValueCommandBase(WpfChartModel chartModel, string path) : base(chartModel) { this.path = path; }
        public ScaleType ScaleType { get; set; }
        public override CommandResult RuntimeExecute(object parameter) {
            WpfChartAxisModel axisModel = ChartModel.SelectedModel as WpfChartAxisModel;
            Axis2D axis = axisModel != null ? axisModel.Axis as Axis2D : null;
            if(axis == null) return null;
            if(path.StartsWith("VisualRange", StringComparison.Ordinal) && axis.VisualRange == null) axis.VisualRange = new Range();
            if(path.StartsWith("WholeRange", StringComparison.Ordinal) && axis.WholeRange == null) axis.WholeRange = new Range();
            return base.RuntimeExecute(new SetPropertyInfo(axisModel, path, parameter));
        }
    }
    public class SetAxisVisualRangeMinValueCommand : SetAxisRangeValueCommandBase { public SetAxisVisualRangeMinValueCommand(WpfChartModel chartModel) : base(chartModel, "VisualRange.MinValue") { } }
    public class SetAxisVisualRangeMaxValueCommand : SetAxisRangeValueCommandBase { public SetAxisVisualRangeMaxValueCommand(WpfChartModel chartModel) : base(chartModel, "VisualRange.MaxValue") { } }
    public class SetAxisWholeRangeMinValueCommand : SetAxisRangeValueCommandBase { public SetAxisWholeRangeMinValueCommand(WpfChartModel chartModel) : base(chartModel, "WholeRange.MinValue") { } }
    public class SetAxisWholeRangeMaxValueCommand : SetAxisRangeValueCommandBase { public SetAxisWholeRangeMaxValueCommand(WpfChartModel chartModel) : base(chartModel, "WholeRange.MaxValue") { } }

    /// <summary>A data member chosen for a series: the member and the name shown for it.</summary>
    public class DataMemberInfo {
        public DataMemberInfo(string dataMember, string displayName) { DataMember = dataMember; DisplayName = displayName; }
        public string DataMember { get; private set; }
        public string DisplayName { get; private set; }
    }
    /// <summary>Binds one value of the selected series to a data member.</summary>
    public abstract class SelectDataMemberCommandBase : SetObjectPropertyCommandBase {
        readonly string propertyName;
        protected SelectDataMemberCommandBase(WpfChartModel chartModel, string propertyName) : base(chartModel) { this.propertyName = propertyName; }
        protected override bool CanExecute(object parameter) { return ChartModel.SelectedModel is WpfChartSeriesModel; }
        public override CommandResult RuntimeExecute(object parameter) {
            DataMemberInfo info = (DataMemberInfo)parameter;
            return base.RuntimeExecute(new SetPropertyInfo(ChartModel.SelectedModel, propertyName, info != null ? info.DataMember : null));
        }
    }
    public class SelectValue2DataMemberCommand : SelectDataMemberCommandBase { public SelectValue2DataMemberCommand(WpfChartModel chartModel) : base(chartModel, "Value2DataMember") { } }
    public class SelectWeightDataMemberCommand : SelectDataMemberCommandBase { public SelectWeightDataMemberCommand(WpfChartModel chartModel) : base(chartModel, "WeightDataMember") { } }
    public class SelectLowValueDataMemberCommand : SelectDataMemberCommandBase { public SelectLowValueDataMemberCommand(WpfChartModel chartModel) : base(chartModel, "LowValueDataMember") { } }
    public class SelectHighValueDataMemberCommand : SelectDataMemberCommandBase { public SelectHighValueDataMemberCommand(WpfChartModel chartModel) : base(chartModel, "HighValueDataMember") { } }
    public class SelectOpenValueDataMemberCommand : SelectDataMemberCommandBase { public SelectOpenValueDataMemberCommand(WpfChartModel chartModel) : base(chartModel, "OpenValueDataMember") { } }
    public class SelectCloseValueDataMemberCommand : SelectDataMemberCommandBase { public SelectCloseValueDataMemberCommand(WpfChartModel chartModel) : base(chartModel, "CloseValueDataMember") { } }

    /// <summary>A kind of 2D marker: the model type and the name shown for it.</summary>
    public class Marker2DKind {
        public Marker2DKind(Type type, string name) { Type = type; Name = name; }
        public Type Type { get; private set; }
        public string Name { get; private set; }
    }
    /// <summary>Gives the selected series a new marker model of the kind chosen.</summary>
    public class Marker2DModelCommand : SetObjectPropertyCommandBase {
        readonly Marker2DKind kind;
        public Marker2DModelCommand(WpfChartModel chartModel, Marker2DKind kind) : base(chartModel) { this.kind = kind; }
        public override CommandResult RuntimeExecute(object parameter) {
            return base.RuntimeExecute(new SetPropertyInfo(ChartModel.SelectedModel, "MarkerModel", Activator.CreateInstance(kind.Type)));
        }
    }

    /// <summary>Adds an element to a collection of the chart; undo takes it out, redo puts it back at its place.</summary>
    public abstract class AddElementCommandBase : ChartCommandBase {
        protected AddElementCommandBase(WpfChartModel chartModel) : base(chartModel) { }
        protected abstract IList GetCollection(object parameter);
        protected abstract object CreateElement(object parameter);
        protected override bool CanExecute(object parameter) { return GetCollection(parameter) != null; }
        public override CommandResult RuntimeExecute(object parameter) {
            IList collection = GetCollection(parameter);
            object element = CreateElement(parameter);
            collection.Add(element);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter, null, new ElementIndexItem("Index", collection.Count - 1)), this, collection, null, element), element);
        }
        protected override object RuntimeUndo(HistoryItem historyItem) {
            ((IList)historyItem.TargetObject).Remove(historyItem.NewValue);
            return ChartModel.Chart;
        }
        protected override object RuntimeRedo(HistoryItem historyItem) {
            IList collection = (IList)historyItem.TargetObject;
            collection.Insert(Math.Min(historyItem.ExecuteCommandInfo.IndexByNameDictionary["Index"], collection.Count), historyItem.NewValue);
            return historyItem.NewValue;
        }
    }
    /// <summary>Takes the element given as the parameter out of its collection; undo puts it back at its place.</summary>
    public abstract class RemoveElementCommandBase : ChartCommandBase {
        protected RemoveElementCommandBase(WpfChartModel chartModel) : base(chartModel) { }
        protected abstract IList GetCollection(object element);
        protected override bool CanExecute(object parameter) { IList collection = GetCollection(parameter); return collection != null && collection.Contains(parameter); }
        public override CommandResult RuntimeExecute(object parameter) {
            IList collection = GetCollection(parameter);
            int index = collection.IndexOf(parameter);
            collection.RemoveAt(index);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter, null, new ElementIndexItem("Index", index)), this, collection, parameter, null));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) {
            IList collection = (IList)historyItem.TargetObject;
            collection.Insert(Math.Min(historyItem.ExecuteCommandInfo.IndexByNameDictionary["Index"], collection.Count), historyItem.OldValue);
            return historyItem.OldValue;
        }
        protected override object RuntimeRedo(HistoryItem historyItem) {
            ((IList)historyItem.TargetObject).Remove(historyItem.OldValue);
            return ChartModel.Chart;
        }
    }

    public class AddAnnotationCommand : AddElementCommandBase {
        public AddAnnotationCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) { return ChartModel.Chart.Annotations; }
        protected override object CreateElement(object parameter) { return new Annotation { Content = "Annotation", ShapePosition = new RelativePosition(), AnchorPoint = new ChartAnchorPoint() }; }
    }
    public class RemoveAnnotationCommand : RemoveElementCommandBase {
        public RemoveAnnotationCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) { return ChartModel.Chart.Annotations; }
    }
    public class AddChartTitleCommand : AddElementCommandBase {
        readonly DevExpress.Xpf.Charts.Dock dock;
        readonly HorizontalAlignment horizontalAlignment;
        readonly VerticalAlignment verticalAlignment;
        public AddChartTitleCommand(WpfChartModel chartModel, DevExpress.Xpf.Charts.Dock dock, HorizontalAlignment horizontalAlignment, VerticalAlignment verticalAlignment) : base(chartModel) {
            this.dock = dock;
            this.horizontalAlignment = horizontalAlignment;
            this.verticalAlignment = verticalAlignment;
        }
        protected override IList GetCollection(object parameter) { return ChartModel.Chart.Titles; }
        protected override object CreateElement(object parameter) { return new Title { Content = "Chart Title", Dock = dock, HorizontalAlignment = horizontalAlignment, VerticalAlignment = verticalAlignment }; }
    }
    public class RemoveChartTitleCommand : RemoveElementCommandBase {
        public RemoveChartTitleCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) { return ChartModel.Chart.Titles; }
    }
    public class AddLegendCommand : AddElementCommandBase {
        readonly VerticalPosition verticalPosition;
        readonly HorizontalPosition horizontalPosition;
        public AddLegendCommand(WpfChartModel chartModel, VerticalPosition verticalPosition, HorizontalPosition horizontalPosition) : base(chartModel) {
            this.verticalPosition = verticalPosition;
            this.horizontalPosition = horizontalPosition;
        }
        protected override IList GetCollection(object parameter) { return ChartModel.Chart.Legends; }
        protected override object CreateElement(object parameter) { return new Legend { VerticalPosition = verticalPosition, HorizontalPosition = horizontalPosition }; }
    }
    public class RemoveLegendCommand : RemoveElementCommandBase {
        public RemoveLegendCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) { return ChartModel.Chart.Legends; }
    }
    /// <summary>Adds a custom item to the selected legend.</summary>
    public class AddCustomLegendItemCommand : AddElementCommandBase {
        public AddCustomLegendItemCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) { WpfChartLegendModel legend = ChartModel.SelectedModel as WpfChartLegendModel; return legend != null ? legend.Legend.CustomItems : null; }
        protected override object CreateElement(object parameter) { return new CustomLegendItem { Text = "Custom Item" }; }
    }
    public class RemoveCustomLegendItemCommand : RemoveElementCommandBase {
        public RemoveCustomLegendItemCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) {
            foreach(Legend legend in ChartModel.Chart.Legends)
                if(legend.CustomItems.Contains(element as CustomLegendItem)) return legend.CustomItems;
            return null;
        }
    }
    /// <summary>Adds an indicator of type T to the series given as the parameter, or to the selected series.</summary>
    public class AddIndicatorCommand<T> : AddElementCommandBase where T : Indicator, new() {
        public AddIndicatorCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) {
            WpfChartSeriesModel seriesModel = (parameter as WpfChartSeriesModel) ?? (ChartModel.SelectedModel as WpfChartSeriesModel);
            XYSeries2D series = seriesModel != null ? seriesModel.Series as XYSeries2D : null;
            return series != null ? series.Indicators : null;
        }
        protected override object CreateElement(object parameter) { return new T(); }
    }
    public class RemoveIndicatorCommand : RemoveElementCommandBase {
        public RemoveIndicatorCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) {
            if(ChartModel.Chart.Diagram == null) return null;
            foreach(Series series in ChartModel.Chart.Diagram.Series) {
                XYSeries2D xy = series as XYSeries2D;
                if(xy != null && xy.Indicators.Contains(element as Indicator)) return xy.Indicators;
            }
            return null;
        }
    }
    /// <summary>Adds a pane to the diagram; the orientation is the one the diagram lays its panes out in.</summary>
    public abstract class AddPaneCommandBase : AddElementCommandBase {
        readonly Orientation orientation;
        protected AddPaneCommandBase(WpfChartModel chartModel, Orientation orientation) : base(chartModel) { this.orientation = orientation; }
        protected override IList GetCollection(object parameter) { XYDiagram2D diagram = ChartModel.Chart.Diagram as XYDiagram2D; return diagram != null ? diagram.Panes : null; }
        protected override object CreateElement(object parameter) {
            ((XYDiagram2D)ChartModel.Chart.Diagram).PaneOrientation = orientation;
            return new Pane();
        }
    }
    public class RemovePaneCommand : RemoveElementCommandBase {
        public RemovePaneCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object element) { XYDiagram2D diagram = ChartModel.Chart.Diagram as XYDiagram2D; return diagram != null ? diagram.Panes : null; }
    }

    /// <summary>Gives the XY diagram a primary axis where it has none.</summary>
    public abstract class AddAxisCommandBase : ChartCommandBase {
        readonly DependencyProperty axisProperty;
        protected AddAxisCommandBase(WpfChartModel chartModel, DependencyProperty axisProperty) : base(chartModel) { this.axisProperty = axisProperty; }
        protected override bool CanExecute(object parameter) { return ChartModel.Chart.Diagram is XYDiagram2D; }
        public override CommandResult RuntimeExecute(object parameter) {
            DependencyObject diagram = ChartModel.Chart.Diagram;
            object axis = Activator.CreateInstance(axisProperty.PropertyType);
            diagram.SetValue(axisProperty, axis);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, diagram, null, axis), axis);
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((DependencyObject)historyItem.TargetObject).ClearValue(axisProperty); return ChartModel.Chart; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((DependencyObject)historyItem.TargetObject).SetValue(axisProperty, historyItem.NewValue); return historyItem.NewValue; }
    }
    public class AddAxisXCommand : AddAxisCommandBase { public AddAxisXCommand(WpfChartModel chartModel) : base(chartModel, XYDiagram2D.AxisXProperty) { } }
    public class AddAxisYCommand : AddAxisCommandBase { public AddAxisYCommand(WpfChartModel chartModel) : base(chartModel, XYDiagram2D.AxisYProperty) { } }

    /// <summary>Adds an element to a collection of the selected axis (or of the primary X axis when no axis is selected).</summary>
    public abstract class AddAxisElementCommandBase : AddElementCommandBase {
        protected AddAxisElementCommandBase(WpfChartModel chartModel) : base(chartModel) { }
        protected Axis2D SelectedAxis {
            get {
                WpfChartAxisModel axisModel = ChartModel.SelectedModel as WpfChartAxisModel;
                if(axisModel != null) return axisModel.Axis as Axis2D;
                XYDiagram2D diagram = ChartModel.Chart.Diagram as XYDiagram2D;
                return diagram != null ? diagram.AxisX : null;
            }
        }
    }
    public class AddConstantLineToolBarCommand : AddAxisElementCommandBase {
        public AddConstantLineToolBarCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) { return SelectedAxis != null ? SelectedAxis.ConstantLines : null; }
        protected override object CreateElement(object parameter) { return new ConstantLine { Title = new ConstantLineTitle { Content = "Constant Line" } }; }
    }
    public class AddConstantLineTreeBarCommand : AddConstantLineToolBarCommand { public AddConstantLineTreeBarCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class AddStripToolBarCommand : AddAxisElementCommandBase {
        public AddStripToolBarCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) { return SelectedAxis != null ? SelectedAxis.Strips : null; }
        protected override object CreateElement(object parameter) { return new Strip { LegendText = "Strip" }; }
    }
    public class AddStripTreeBarCommand : AddStripToolBarCommand { public AddStripTreeBarCommand(WpfChartModel chartModel) : base(chartModel) { } }
    public class AddScaleBreakToolBarCommand : AddAxisElementCommandBase {
        public AddScaleBreakToolBarCommand(WpfChartModel chartModel) : base(chartModel) { }
        protected override IList GetCollection(object parameter) { return SelectedAxis != null ? SelectedAxis.ScaleBreaks : null; }
        /// <summary>A break over the middle 30% of the axis range.</summary>
        protected override object CreateElement(object parameter) {
            RangeInfo range = SelectedAxis.ActualWholeRange;
            double middle = (range.ActualMinValueInternal + range.ActualMaxValueInternal) / 2, half = 0.15 * (range.ActualMaxValueInternal - range.ActualMinValueInternal);
            return new ScaleBreak { Edge1 = middle - half, Edge2 = middle + half };
        }
    }
    public class AddScaleBreakTreeBarCommand : AddScaleBreakToolBarCommand { public AddScaleBreakTreeBarCommand(WpfChartModel chartModel) : base(chartModel) { } }

    /// <summary>Work-time rules and holidays of the selected axis's date-time scale.</summary>
    public abstract class WorkdaysCommandBase : ChartCommandBase {
        readonly WpfChartAxisModel axisModel;
        protected WorkdaysCommandBase(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel) { this.axisModel = axisModel; }
        protected WorkdaysOptions WorkdaysOptions {
            get {
                Axis2D axis = axisModel != null ? axisModel.Axis as Axis2D : null;
                DateTimeScaleOptionsBase options = axis != null ? axis.DateTimeScaleOptions : null;
                return options != null ? options.WorkdaysOptions : null;
            }
        }
    }
    public abstract class CollectionChangeCommandBase<T> : WorkdaysCommandBase {
        protected CollectionChangeCommandBase(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected abstract IList<T> GetCollection();
        protected override bool CanExecute(object parameter) { return GetCollection() != null; }
    }
    public abstract class DateTimeAddCommandBase : CollectionChangeCommandBase<DateTime> {
        protected DateTimeAddCommandBase(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        public override CommandResult RuntimeExecute(object parameter) {
            IList<DateTime> dates = GetCollection();
            if(!dates.Contains((DateTime)parameter)) dates.Add((DateTime)parameter);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, dates, null, parameter));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<DateTime>)historyItem.TargetObject).Remove((DateTime)historyItem.NewValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<DateTime>)historyItem.TargetObject).Add((DateTime)historyItem.NewValue); return historyItem.TargetObject; }
    }
    public abstract class DateTimeRemoveCommandBase : CollectionChangeCommandBase<DateTime> {
        protected DateTimeRemoveCommandBase(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        public override CommandResult RuntimeExecute(object parameter) {
            IList<DateTime> dates = GetCollection();
            return dates.Remove((DateTime)parameter) ? new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, dates, parameter, null)) : null;
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<DateTime>)historyItem.TargetObject).Add((DateTime)historyItem.OldValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<DateTime>)historyItem.TargetObject).Remove((DateTime)historyItem.OldValue); return historyItem.TargetObject; }
    }
    /// <summary>Replaces a date: the parameter holds the old date and the new one.</summary>
    public abstract class DateTimeReplaceCommandBase : CollectionChangeCommandBase<DateTime> {
        protected DateTimeReplaceCommandBase(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        public override CommandResult RuntimeExecute(object parameter) {
            List<DateTime> pair = (List<DateTime>)parameter;
            IList<DateTime> dates = GetCollection();
            int index = dates.IndexOf(pair[0]);
            if(index < 0) return null;
            dates[index] = pair[1];
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, dates, pair[0], pair[1]));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { return Replace(historyItem, (DateTime)historyItem.NewValue, (DateTime)historyItem.OldValue); }
        protected override object RuntimeRedo(HistoryItem historyItem) { return Replace(historyItem, (DateTime)historyItem.OldValue, (DateTime)historyItem.NewValue); }
        static object Replace(HistoryItem historyItem, DateTime from, DateTime to) {
            IList<DateTime> dates = (IList<DateTime>)historyItem.TargetObject;
            int index = dates.IndexOf(from);
            if(index >= 0) dates[index] = to;
            return dates;
        }
    }
    public class HolidaysAddDateTimeCommand : DateTimeAddCommandBase {
        public HolidaysAddDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.Holidays : null; }
    }
    public class HolidaysRemoveDateTimeCommand : DateTimeRemoveCommandBase {
        public HolidaysRemoveDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.Holidays : null; }
    }
    public class HolidaysReplaceDateTimeCommand : DateTimeReplaceCommandBase {
        public HolidaysReplaceDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.Holidays : null; }
    }
    public class ExactWorkdaysAddDateTimeCommand : DateTimeAddCommandBase {
        public ExactWorkdaysAddDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.ExactWorkdays : null; }
    }
    public class ExactWorkdaysRemoveDateTimeCommand : DateTimeRemoveCommandBase {
        public ExactWorkdaysRemoveDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.ExactWorkdays : null; }
    }
    public class ExactWorkdaysReplaceDateTimeCommand : DateTimeReplaceCommandBase {
        public ExactWorkdaysReplaceDateTimeCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<DateTime> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.ExactWorkdays : null; }
    }
    /// <summary>Adds a work-time rule (or, given one, removes it) on the axis's workdays options.</summary>
    public class AddWorkTimeRuleCommand : CollectionChangeCommandBase<WorkTimeRule> {
        public AddWorkTimeRuleCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<WorkTimeRule> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.WorkTimeRules : null; }
        public override CommandResult RuntimeExecute(object parameter) {
            WorkTimeRule rule = new WorkTimeRule { Weekdays = Weekday.Monday | Weekday.Tuesday | Weekday.Wednesday | Weekday.Thursday | Weekday.Friday };
            rule.WorkIntervals.Add(new TimeInterval(9, 0, 18, 0));
            GetCollection().Add(rule);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, GetCollection(), null, rule));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<WorkTimeRule>)historyItem.TargetObject).Remove((WorkTimeRule)historyItem.NewValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<WorkTimeRule>)historyItem.TargetObject).Add((WorkTimeRule)historyItem.NewValue); return historyItem.TargetObject; }
    }
    public class RemoveWorkTimeRuleCommand : CollectionChangeCommandBase<WorkTimeRule> {
        public RemoveWorkTimeRuleCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel) : base(chartModel, axisModel) { }
        protected override IList<WorkTimeRule> GetCollection() { return WorkdaysOptions != null ? WorkdaysOptions.WorkTimeRules : null; }
        public override CommandResult RuntimeExecute(object parameter) {
            return GetCollection().Remove((WorkTimeRule)parameter) ? new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, GetCollection(), parameter, null)) : null;
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<WorkTimeRule>)historyItem.TargetObject).Add((WorkTimeRule)historyItem.OldValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<WorkTimeRule>)historyItem.TargetObject).Remove((WorkTimeRule)historyItem.OldValue); return historyItem.TargetObject; }
    }
    /// <summary>Adds a work interval to the rule that the given grid model edits.</summary>
    public class AddTimeIntervalCommand : CollectionChangeCommandBase<TimeInterval> {
        readonly WorkTimeRulePropertyGridModel workTimeModel;
        public AddTimeIntervalCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel, WorkTimeRulePropertyGridModel workTimeModel) : base(chartModel, axisModel) { this.workTimeModel = workTimeModel; }
        protected override IList<TimeInterval> GetCollection() { return workTimeModel != null && workTimeModel.WorkTimeRule != null ? workTimeModel.WorkTimeRule.WorkIntervals : null; }
        public override CommandResult RuntimeExecute(object parameter) {
            TimeInterval interval = new TimeInterval(9, 0, 18, 0);
            GetCollection().Add(interval);
            return new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, GetCollection(), null, interval));
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<TimeInterval>)historyItem.TargetObject).Remove((TimeInterval)historyItem.NewValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<TimeInterval>)historyItem.TargetObject).Add((TimeInterval)historyItem.NewValue); return historyItem.TargetObject; }
    }
    public class RemoveTimeIntervalCommand : CollectionChangeCommandBase<TimeInterval> {
        readonly WorkTimeRulePropertyGridModel workTimeModel;
        public RemoveTimeIntervalCommand(WpfChartModel chartModel, WpfChartAxisModel axisModel, WorkTimeRulePropertyGridModel workTimeModel) : base(chartModel, axisModel) { this.workTimeModel = workTimeModel; }
        protected override IList<TimeInterval> GetCollection() { return workTimeModel != null && workTimeModel.WorkTimeRule != null ? workTimeModel.WorkTimeRule.WorkIntervals : null; }
        public override CommandResult RuntimeExecute(object parameter) {
            return GetCollection().Remove((TimeInterval)parameter) ? new CommandResult(new HistoryItem(new ExecuteCommandInfo(parameter), this, GetCollection(), parameter, null)) : null;
        }
        protected override object RuntimeUndo(HistoryItem historyItem) { ((IList<TimeInterval>)historyItem.TargetObject).Add((TimeInterval)historyItem.OldValue); return historyItem.TargetObject; }
        protected override object RuntimeRedo(HistoryItem historyItem) { ((IList<TimeInterval>)historyItem.TargetObject).Remove((TimeInterval)historyItem.OldValue); return historyItem.TargetObject; }
    }

    /// <summary>Points a property of the selected chart part at the chart part of the model given as the parameter.</summary>
    public abstract class ChangeReferenceCommandBase : SetObjectPropertyCommandBase {
        readonly string propertyName;
        protected ChangeReferenceCommandBase(WpfChartModel chartModel, string propertyName) : base(chartModel) { this.propertyName = propertyName; }
        public override CommandResult RuntimeExecute(object parameter) {
            ChartModelElement model = parameter as ChartModelElement;
            object element = model == null || model is WpfChartModel ? null : model.ChartElement;
            return base.RuntimeExecute(new SetPropertyInfo(ChartModel.SelectedModel, propertyName, element));
        }
    }
    public class ChangeSeriesPaneCommand : ChangeReferenceCommandBase { public ChangeSeriesPaneCommand(WpfChartModel chartModel) : base(chartModel, "Pane") { } }
    public class ChangeSeriesAxisXCommand : ChangeReferenceCommandBase { public ChangeSeriesAxisXCommand(WpfChartModel chartModel) : base(chartModel, "AxisX") { } }
    public class ChangeSeriesAxisYCommand : ChangeReferenceCommandBase { public ChangeSeriesAxisYCommand(WpfChartModel chartModel) : base(chartModel, "AxisY") { } }
    public class ChangeIndicatorPaneCommand : ChangeReferenceCommandBase { public ChangeIndicatorPaneCommand(WpfChartModel chartModel) : base(chartModel, "Pane") { } }
    public class ChangeIndicatorAxisYCommand : ChangeReferenceCommandBase { public ChangeIndicatorAxisYCommand(WpfChartModel chartModel) : base(chartModel, "AxisY") { } }
    public class ChangeLegendDockTargetCommand : ChangeReferenceCommandBase { public ChangeLegendDockTargetCommand(WpfChartModel chartModel) : base(chartModel, "DockTarget") { } }

    /// <summary>Shows or hides an axis: the parameter is the axis, its model, or its tree node.</summary>
    public class ToggleAxisVisibilityBarCommand : SetObjectPropertyCommandBase {
        public ToggleAxisVisibilityBarCommand(WpfChartModel chartModel) : base(chartModel) { }
        public override CommandResult RuntimeExecute(object parameter) {
            ChartTreeModel node = parameter as ChartTreeModel;
            WpfChartAxisModel axisModel = (node != null ? node.DataModel : parameter) as WpfChartAxisModel;
            AxisBase axis = axisModel != null ? axisModel.Axis : parameter as AxisBase;
            if(axis == null) return null;
            return base.RuntimeExecute(new SetPropertyInfo(ChartModel.PerformFullSearch(axis), "Visible", !axis.Visible));
        }
    }
    /// <summary>Turns scrolling and zooming along one axis of the XY diagram on or off.</summary>
    public class ChangeDiagramAxisNavigationEnabledCommand : SetObjectPropertyCommandBase {
        public enum AxisKind { Horizontal, Vertical }
        readonly AxisKind axisKind;
        public ChangeDiagramAxisNavigationEnabledCommand(WpfChartModel chartModel, AxisKind axisKind) : base(chartModel) { this.axisKind = axisKind; }
        protected override bool CanExecute(object parameter) { return ChartModel.Chart.Diagram is XYDiagram2D; }
        public override CommandResult RuntimeExecute(object parameter) {
            string property = axisKind == AxisKind.Horizontal ? "EnableAxisXNavigation" : "EnableAxisYNavigation";
            return base.RuntimeExecute(new SetPropertyInfo(ChartModel.DiagramModel, property, (bool)parameter));
        }
    }
}
