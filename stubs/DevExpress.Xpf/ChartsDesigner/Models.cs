// Stand-in for the chart designer's data models (the rest of the designer assembly that fragment 031 belongs to): one model per chart
// part, built from the chart control and rebuilt by Update, so that the tree, the property grid and the commands share one picture of
// the chart. A model keeps the model it made for a chart part as long as that part stays.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.Xpf.Charts;

namespace DevExpress.Charts.Designer.Native {
    public abstract class ChartModelElement : INotifyPropertyChanged {
        readonly ChartModelElement parent;
        readonly object chartElement;
        readonly List<ChartModelElement> children = new List<ChartModelElement>();
        PropertyGridModelBase propertyGridModel;
        protected ChartModelElement(ChartModelElement parent, object chartElement) {
            this.parent = parent;
            this.chartElement = chartElement;
        }
        public ChartModelElement Parent { get { return parent; } }
        public object ChartElement { get { return chartElement; } }
        public IList<ChartModelElement> Children { get { return children; } }
        public virtual WpfChartModel ChartModel { get { return parent != null ? parent.ChartModel : null; } }
        public virtual string DisplayName { get { return ChartDesignerLocalizer.SplitWords(chartElement != null ? chartElement.GetType().Name : GetType().Name); } }
        /// <summary>The grid model that edits this part, made on first use.</summary>
        public PropertyGridModelBase PropertyGridModel {
            get {
                if(propertyGridModel == null) propertyGridModel = CreatePropertyGridModel();
                return propertyGridModel;
            }
        }
        protected virtual PropertyGridModelBase CreatePropertyGridModel() { return null; }
        public T GetParent<T>() where T : ChartModelElement {
            for(ChartModelElement model = parent; model != null; model = model.parent)
                if(model is T) return (T)model;
            return null;
        }
        /// <summary>Rebuilds the models of the parts below this one and tells listeners that this part may have changed.</summary>
        public void Update() {
            children.Clear();
            UpdateChildren();
            foreach(ChartModelElement child in children.ToArray())
                child.Update();
            if(propertyGridModel != null) propertyGridModel.Update();
            OnPropertyChanged(string.Empty);
        }
        protected virtual void UpdateChildren() { }
        /// <summary>Keeps the model when it still stands for the element, makes a new one when the element changed, drops it when there is none.</summary>
        protected T Sync<T>(T current, object element, Func<T> create) where T : ChartModelElement {
            T result = element == null ? null : (current != null && current.ChartElement == element ? current : create());
            if(result != null) children.Add(result);
            return result;
        }
        /// <summary>The model of the given chart part, searched in this model and all below it.</summary>
        public ChartModelElement FindModel(object element) {
            if(element == null) return null;
            if(chartElement == element) return this;
            foreach(ChartModelElement child in children) {
                ChartModelElement found = child.FindModel(element);
                if(found != null) return found;
            }
            return null;
        }
        public event PropertyChangedEventHandler PropertyChanged;
        protected void OnPropertyChanged(string propertyName) {
            PropertyChangedEventHandler handler = PropertyChanged;
            if(handler != null) handler(this, new PropertyChangedEventArgs(propertyName));
        }
        public override string ToString() { return DisplayName; }
    }

    public class InsertedItem {
        public InsertedItem(int index, ChartModelElement item) { Index = index; Item = item; }
        public int Index { get; private set; }
        public ChartModelElement Item { get; private set; }
    }
    public class ChartCollectionUpdateEventArgs : EventArgs {
        public ChartCollectionUpdateEventArgs(IList<InsertedItem> addedItems, IList<ChartModelElement> removedItems) { AddedItems = addedItems; RemovedItems = removedItems; }
        public IList<InsertedItem> AddedItems { get; private set; }
        public IList<ChartModelElement> RemovedItems { get; private set; }
    }

    /// <summary>The models of a collection of chart parts, kept in the order of the collection.</summary>
    public abstract class ChartElementCollectionModelBase : ChartModelElement {
        public delegate void ChartCollectionUpdateEvent(ChartCollectionUpdateEventArgs args);
        readonly ObservableCollection<ChartModelElement> modelCollection = new ObservableCollection<ChartModelElement>();
        protected ChartElementCollectionModelBase(ChartModelElement parent, IList collection) : base(parent, collection) { }
        public IList Collection { get { return (IList)ChartElement; } }
        public ObservableCollection<ChartModelElement> ModelCollection { get { return modelCollection; } }
        public event ChartCollectionUpdateEvent CollectionUpdated;
        protected abstract ChartModelElement CreateModel(object chartElement, int index);
        protected override void UpdateChildren() {
            List<ChartModelElement> removed = new List<ChartModelElement>(modelCollection);
            List<InsertedItem> added = new List<InsertedItem>();
            List<ChartModelElement> models = new List<ChartModelElement>();
            for(int i = 0; i < Collection.Count; i++) {
                object element = Collection[i];
                ChartModelElement model = removed.Find(m => m.ChartElement == element);
                if(model != null) removed.Remove(model);
                else {
                    model = CreateModel(element, i);
                    added.Add(new InsertedItem(i, model));
                }
                models.Add(model);
                Children.Add(model);
            }
            if(added.Count == 0 && removed.Count == 0) return;
            modelCollection.Clear();
            foreach(ChartModelElement model in models) modelCollection.Add(model);
            ChartCollectionUpdateEvent handler = CollectionUpdated;
            if(handler != null) handler(new ChartCollectionUpdateEventArgs(added, removed));
        }
    }
    /// <summary>Applies the additions and removals of a model collection to the matching grid-model collection.</summary>
    public static class UpdateCollectionHelper {
        public static void UpdateCollection<TGridModel, TModel>(ChartCollectionUpdateEventArgs args, ObservableCollection<TGridModel> gridModels) where TGridModel : PropertyGridModelBase where TModel : ChartModelElement {
            foreach(TModel removed in args.RemovedItems) {
                for(int i = gridModels.Count - 1; i >= 0; i--)
                    if(gridModels[i].ModelElement == removed) gridModels.RemoveAt(i);
            }
            foreach(InsertedItem item in args.AddedItems) {
                TGridModel gridModel = item.Item.PropertyGridModel as TGridModel;
                if(gridModel != null && !gridModels.Contains(gridModel))
                    gridModels.Insert(Math.Min(item.Index, gridModels.Count), gridModel);
            }
        }
    }

    public class WpfChartModel : ChartModelElement {
        readonly ChartControl chart;
        readonly CommandHistory history = new CommandHistory();
        WpfChartDiagramModel diagramModel;
        WpfChartTitleCollectionModel titleCollectionModel;
        WpfChartAnnotationCollectionModel annotationCollectionModel;
        WpfChartLegendCollectionModel legendCollectionModel;
        ChartModelElement selectedModel, highlightModel;
        public WpfChartModel(ChartControl chart) : base(null, chart) {
            this.chart = chart;
            AddIndicatorToolBarCommand = new AddIndicatorCommand<SimpleMovingAverage>(this);
            Update();
            selectedModel = this;
        }
        public override WpfChartModel ChartModel { get { return this; } }
        public ChartControl Chart { get { return chart; } }
        public CommandHistory History { get { return history; } }
        public WpfChartDiagramModel DiagramModel { get { return diagramModel; } }
        public WpfChartTitleCollectionModel TitleCollectionModel { get { return titleCollectionModel; } }
        public WpfChartAnnotationCollectionModel AnnotationCollectionModel { get { return annotationCollectionModel; } }
        public WpfChartLegendCollectionModel LegendCollectionModel { get { return legendCollectionModel; } }
        public ICommand AddIndicatorToolBarCommand { get; private set; }
        public ChartModelElement SelectedModel {
            get { return selectedModel; }
            set { if(selectedModel != value) { selectedModel = value; OnPropertyChanged("SelectedModel"); } }
        }
        public ChartModelElement HighlightModel {
            get { return highlightModel; }
            set { if(highlightModel != value) { highlightModel = value; OnPropertyChanged("HighlightModel"); } }
        }
        /// <summary>The model of a chart part anywhere in the chart.</summary>
        public ChartModelElement PerformFullSearch(object chartElement) { return FindModel(chartElement); }
        public override string DisplayName { get { return "Chart"; } }
        protected override void UpdateChildren() {
            diagramModel = Sync(diagramModel, chart.Diagram, () => new WpfChartDiagramModel(this, chart.Diagram));
            titleCollectionModel = Sync(titleCollectionModel, chart.Titles, () => new WpfChartTitleCollectionModel(this, chart.Titles));
            annotationCollectionModel = Sync(annotationCollectionModel, chart.Annotations, () => new WpfChartAnnotationCollectionModel(this, chart.Annotations));
            legendCollectionModel = Sync(legendCollectionModel, chart.Legends, () => new WpfChartLegendCollectionModel(this, chart.Legends));
        }
    }

    public class WpfChartDiagramModel : ChartModelElement {
        WpfChartSeriesCollectionModel seriesCollectionModel;
        WpfChartAxisModelX primaryAxisModelX;
        WpfChartAxisModelY primaryAxisModelY;
        WpfChartSecondaryAxesCollectionModelX secondaryAxesCollectionModelX;
        WpfChartSecondaryAxesCollectionModelY secondaryAxesCollectionModelY;
        WpfChartPaneModel defaultPaneModel;
        WpfChartPanesCollectionModel panesCollectionModel;
        public WpfChartDiagramModel(WpfChartModel parent, Diagram diagram) : base(parent, diagram) { }
        public Diagram Diagram { get { return (Diagram)ChartElement; } }
        XYDiagram2D XYDiagram { get { return Diagram as XYDiagram2D; } }
        public WpfChartSeriesCollectionModel SeriesCollectionModel { get { return seriesCollectionModel; } }
        public WpfChartAxisModelX PrimaryAxisModelX { get { return primaryAxisModelX; } }
        public WpfChartAxisModelY PrimaryAxisModelY { get { return primaryAxisModelY; } }
        public WpfChartSecondaryAxesCollectionModelX SecondaryAxesCollectionModelX { get { return secondaryAxesCollectionModelX; } }
        public WpfChartSecondaryAxesCollectionModelY SecondaryAxesCollectionModelY { get { return secondaryAxesCollectionModelY; } }
        public WpfChartPaneModel DefaultPaneModel { get { return defaultPaneModel; } }
        public WpfChartPanesCollectionModel PanesCollectionModel { get { return panesCollectionModel; } }
        public Orientation PaneOrientation { get { return XYDiagram != null ? XYDiagram.PaneOrientation : Orientation.Vertical; } }
        public bool EnableAxisXNavigation { get { return XYDiagram != null && XYDiagram.EnableAxisXNavigation; } }
        public bool EnableAxisYNavigation { get { return XYDiagram != null && XYDiagram.EnableAxisYNavigation; } }
        protected override void UpdateChildren() {
            seriesCollectionModel = Sync(seriesCollectionModel, Diagram.Series, () => new WpfChartSeriesCollectionModel(this, Diagram.Series));
            XYDiagram2D xy = XYDiagram;
            if(xy == null) return;
            primaryAxisModelX = Sync(primaryAxisModelX, xy.AxisX, () => new WpfChartAxisModelX(this, xy.AxisX));
            primaryAxisModelY = Sync(primaryAxisModelY, xy.AxisY, () => new WpfChartAxisModelY(this, xy.AxisY));
            secondaryAxesCollectionModelX = Sync(secondaryAxesCollectionModelX, xy.SecondaryAxesX, () => new WpfChartSecondaryAxesCollectionModelX(this, xy.SecondaryAxesX));
            secondaryAxesCollectionModelY = Sync(secondaryAxesCollectionModelY, xy.SecondaryAxesY, () => new WpfChartSecondaryAxesCollectionModelY(this, xy.SecondaryAxesY));
            defaultPaneModel = Sync(defaultPaneModel, xy.DefaultPane, () => new WpfChartPaneModel(this, xy.DefaultPane));
            panesCollectionModel = Sync(panesCollectionModel, xy.Panes, () => new WpfChartPanesCollectionModel(this, xy.Panes));
        }
    }

    public class WpfChartSeriesModel : ChartModelElement {
        WpfChartSeriesPointCollectionModel seriesPointCollectionModel;
        WpfChartIndicatorCollectionModel indicatorCollectionModel;
        WpfChartTitleCollectionModel titleCollectionModel;
        PieTotalLabelModel pieTotalLabelModel;
        public WpfChartSeriesModel(ChartModelElement parent, Series series) : base(parent, series) { }
        public Series Series { get { return (Series)ChartElement; } }
        public string Name { get { return string.IsNullOrEmpty(Series.DisplayName) ? DisplayName : Series.DisplayName; } }
        /// <summary>True for a series that the chart makes from a template; such series are not edited one by one.</summary>
        public bool IsAutoSeries { get { return false; } }
        /// <summary>
        /// In this stub IsSeriesTemplate and IsAutoSeries always return false, whatever the series.
        /// So every series is treated as one that is edited on its own, and none is treated as the
        /// template. The designer's own model returns true for the series template and for series
        /// that the chart builds from it.
        /// </summary>
        public bool IsSeriesTemplate { get { return false; } }
        public WpfChartDiagramModel Diagram { get { return GetParent<WpfChartDiagramModel>(); } }
        public WpfChartSeriesPointCollectionModel SeriesPointCollectionModel { get { return seriesPointCollectionModel; } }
        public WpfChartIndicatorCollectionModel IndicatorCollectionModel { get { return indicatorCollectionModel; } }
        public WpfChartTitleCollectionModel TitleCollectionModel { get { return titleCollectionModel; } }
        public PieTotalLabelModel PieTotalLabelModel { get { return pieTotalLabelModel; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return WpfChartSeriesPropertyGridModel.Create(ChartModel, this); }
        protected override void UpdateChildren() {
            seriesPointCollectionModel = Sync(seriesPointCollectionModel, Series.Points, () => new WpfChartSeriesPointCollectionModel(this, Series.Points));
            XYSeries2D xy = Series as XYSeries2D;
            indicatorCollectionModel = Sync(indicatorCollectionModel, xy != null ? xy.Indicators : null, () => new WpfChartIndicatorCollectionModel(this, xy.Indicators));
            PieSeries pie = Series as PieSeries;
            titleCollectionModel = Sync(titleCollectionModel, pie != null ? pie.Titles : null, () => new WpfChartTitleCollectionModel(this, pie.Titles));
            PieSeries2D pie2D = Series as PieSeries2D;
            pieTotalLabelModel = Sync(pieTotalLabelModel, pie2D != null ? pie2D.TotalLabel : null, () => new PieTotalLabelModel(this, pie2D.TotalLabel));
        }
    }
    public class WpfChartSeriesPointModel : ChartModelElement {
        public WpfChartSeriesPointModel(ChartModelElement parent, SeriesPoint point) : base(parent, point) { }
        public SeriesPoint SeriesPoint { get { return (SeriesPoint)ChartElement; } }
    }
    public class WpfChartSeriesPointCollectionModel : ChartElementCollectionModelBase {
        public WpfChartSeriesPointCollectionModel(ChartModelElement parent, IList points) : base(parent, points) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartSeriesPointModel(this, (SeriesPoint)chartElement); }
    }

    public abstract class WpfChartAxisModel : ChartModelElement {
        WpfChartConstantLinesCollectionModel constantLinesCollectionModel;
        WpfChartStripCollectionModel stripCollectionModel;
        WpfChartScaleBreakCollectionModel scaleBreakCollectionModel;
        WpfChartAxisCustomLabelCollectionModel customLabelCollectionModel;
        protected WpfChartAxisModel(ChartModelElement parent, AxisBase axis) : base(parent, axis) { }
        public AxisBase Axis { get { return (AxisBase)ChartElement; } }
        public string Name { get { return DisplayName; } }
        public bool IsVisible { get { return Axis.Visible; } }
        public WpfChartConstantLinesCollectionModel ConstantLinesCollectionModel { get { return constantLinesCollectionModel; } }
        public WpfChartStripCollectionModel StripCollectionModel { get { return stripCollectionModel; } }
        public WpfChartScaleBreakCollectionModel ScaleBreakCollectionModel { get { return scaleBreakCollectionModel; } }
        public WpfChartAxisCustomLabelCollectionModel CustomLabelCollectionModel { get { return customLabelCollectionModel; } }
        Range VisualRange { get { Axis2D axis = Axis as Axis2D; return axis != null ? axis.VisualRange : null; } }
        Range WholeRange { get { Axis2D axis = Axis as Axis2D; return axis != null ? axis.WholeRange : null; } }
        public object VisualRangeMinValue { get { return VisualRange != null ? VisualRange.MinValue : null; } }
        public object VisualRangeMaxValue { get { return VisualRange != null ? VisualRange.MaxValue : null; } }
        public object WholeRangeMinValue { get { return WholeRange != null ? WholeRange.MinValue : null; } }
        public object WholeRangeMaxValue { get { return WholeRange != null ? WholeRange.MaxValue : null; } }
        protected override void UpdateChildren() {
            Axis2D axis = Axis as Axis2D;
            if(axis == null) return;
            constantLinesCollectionModel = Sync(constantLinesCollectionModel, axis.ConstantLines, () => new WpfChartConstantLinesCollectionModel(this, axis.ConstantLines));
            stripCollectionModel = Sync(stripCollectionModel, axis.Strips, () => new WpfChartStripCollectionModel(this, axis.Strips));
            scaleBreakCollectionModel = Sync(scaleBreakCollectionModel, axis.ScaleBreaks, () => new WpfChartScaleBreakCollectionModel(this, axis.ScaleBreaks));
            customLabelCollectionModel = Sync(customLabelCollectionModel, axis.CustomLabels, () => new WpfChartAxisCustomLabelCollectionModel(this, axis.CustomLabels));
        }
    }
    public class WpfChartAxisModelX : WpfChartAxisModel {
        public WpfChartAxisModelX(ChartModelElement parent, AxisBase axis) : base(parent, axis) { }
    }
    public class WpfChartAxisModelY : WpfChartAxisModel {
        public WpfChartAxisModelY(ChartModelElement parent, AxisBase axis) : base(parent, axis) { }
    }
    public class WpfChartSecondaryAxesCollectionModelX : ChartElementCollectionModelBase {
        public WpfChartSecondaryAxesCollectionModelX(ChartModelElement parent, IList axes) : base(parent, axes) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartAxisModelX(this, (AxisBase)chartElement); }
    }
    public class WpfChartSecondaryAxesCollectionModelY : ChartElementCollectionModelBase {
        public WpfChartSecondaryAxesCollectionModelY(ChartModelElement parent, IList axes) : base(parent, axes) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartAxisModelY(this, (AxisBase)chartElement); }
    }

    public class WpfChartPaneModel : ChartModelElement {
        WpfChartStackedBarTotalLabelModel stackedBarTotalLabelModel;
        public WpfChartPaneModel(ChartModelElement parent, Pane pane) : base(parent, pane) { }
        public Pane Pane { get { return (Pane)ChartElement; } }
        public string Name { get { return string.IsNullOrEmpty(Pane.Name) ? DisplayName : Pane.Name; } }
        public WpfChartStackedBarTotalLabelModel StackedBarTotalLabelModel { get { return stackedBarTotalLabelModel; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return new WpfChartPanePropertyGridModel(this); }
        protected override void UpdateChildren() {
            stackedBarTotalLabelModel = Sync(stackedBarTotalLabelModel, Pane.StackedBarTotalLabel, () => new WpfChartStackedBarTotalLabelModel(this, Pane.StackedBarTotalLabel));
        }
    }
    public class WpfChartPanesCollectionModel : ChartElementCollectionModelBase {
        public WpfChartPanesCollectionModel(ChartModelElement parent, IList panes) : base(parent, panes) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartPaneModel(this, (Pane)chartElement); }
    }
    public class WpfChartStackedBarTotalLabelModel : ChartModelElement {
        public WpfChartStackedBarTotalLabelModel(ChartModelElement parent, StackedBarTotalLabel label) : base(parent, label) { }
    }
    public class PieTotalLabelModel : ChartModelElement {
        public PieTotalLabelModel(ChartModelElement parent, PieTotalLabel label) : base(parent, label) { }
        public PieTotalLabel TotalLabel { get { return (PieTotalLabel)ChartElement; } }
    }

    public class WpfChartTitleModel : ChartModelElement {
        public WpfChartTitleModel(ChartModelElement parent, TitleBase title) : base(parent, title) { }
        public TitleBase Title { get { return (TitleBase)ChartElement; } }
        public override string DisplayName { get { return Title.Content != null ? Title.Content.ToString() : base.DisplayName; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return new WpfChartTitlePropertyGridModel(this); }
    }
    public class WpfChartTitleCollectionModel : ChartElementCollectionModelBase {
        public WpfChartTitleCollectionModel(ChartModelElement parent, IList titles) : base(parent, titles) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartTitleModel(this, (TitleBase)chartElement); }
    }
    public class WpfChartLegendModel : ChartModelElement {
        public WpfChartLegendModel(ChartModelElement parent, Legend legend) : base(parent, legend) { }
        public Legend Legend { get { return (Legend)ChartElement; } }
        public string Name { get { return string.IsNullOrEmpty(Legend.Name) ? DisplayName : Legend.Name; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return new WpfChartLegendPropertyGridModel(this); }
    }
    public class WpfChartLegendCollectionModel : ChartElementCollectionModelBase {
        public WpfChartLegendCollectionModel(ChartModelElement parent, IList legends) : base(parent, legends) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartLegendModel(this, (Legend)chartElement); }
    }
    public class WpfChartAnnotationModel : ChartModelElement {
        public WpfChartAnnotationModel(ChartModelElement parent, Annotation annotation) : base(parent, annotation) { }
        public Annotation Annotation { get { return (Annotation)ChartElement; } }
        public override string DisplayName { get { return Annotation.Content != null ? Annotation.Content.ToString() : base.DisplayName; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return new WpfAnnotationPropertyGridModel(this); }
    }
    public class WpfChartAnnotationCollectionModel : ChartElementCollectionModelBase {
        public WpfChartAnnotationCollectionModel(ChartModelElement parent, IList annotations) : base(parent, annotations) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartAnnotationModel(this, (Annotation)chartElement); }
    }

    public class WpfChartIndicatorModel : ChartModelElement {
        public WpfChartIndicatorModel(ChartModelElement parent, Indicator indicator) : base(parent, indicator) { }
        public Indicator Indicator { get { return (Indicator)ChartElement; } }
        public string Name { get { return string.IsNullOrEmpty(Indicator.LegendText) ? DisplayName : Indicator.LegendText; } }
        /// <summary>The pane and axis of an indicator drawn in a pane of its own, as models of the diagram.</summary>
        public WpfChartPaneModel Pane {
            get {
                SeparatePaneIndicator indicator = Indicator as SeparatePaneIndicator;
                return indicator != null && indicator.Pane != null && ChartModel != null ? ChartModel.PerformFullSearch(indicator.Pane) as WpfChartPaneModel : null;
            }
        }
        public WpfChartAxisModel AxisY {
            get {
                SeparatePaneIndicator indicator = Indicator as SeparatePaneIndicator;
                return indicator != null && indicator.AxisY != null && ChartModel != null ? ChartModel.PerformFullSearch(indicator.AxisY) as WpfChartAxisModel : null;
            }
        }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return WpfChartIndicatorPropertyGridModel.Create(this); }
    }
    public class WpfChartIndicatorCollectionModel : ChartElementCollectionModelBase {
        public WpfChartIndicatorCollectionModel(ChartModelElement parent, IList indicators) : base(parent, indicators) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartIndicatorModel(this, (Indicator)chartElement); }
    }

    public class WpfChartConstantLineModel : ChartModelElement {
        public WpfChartConstantLineModel(ChartModelElement parent, ConstantLine line) : base(parent, line) { }
        public ConstantLine ConstantLine { get { return (ConstantLine)ChartElement; } }
        public string TitleText { get { return ConstantLine.Title != null && ConstantLine.Title.Content != null ? ConstantLine.Title.Content.ToString() : DisplayName; } }
        protected override PropertyGridModelBase CreatePropertyGridModel() { return new WpfChartConstantLinePropertyGridModel(this); }
    }
    public class WpfChartConstantLinesCollectionModel : ChartElementCollectionModelBase {
        public WpfChartConstantLinesCollectionModel(ChartModelElement parent, IList lines) : base(parent, lines) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartConstantLineModel(this, (ConstantLine)chartElement); }
    }
    public class WpfChartStripModel : ChartModelElement {
        public WpfChartStripModel(ChartModelElement parent, Strip strip) : base(parent, strip) { }
        public Strip Strip { get { return (Strip)ChartElement; } }
        public string LegendText { get { return string.IsNullOrEmpty(Strip.LegendText) ? DisplayName : Strip.LegendText; } }
    }
    public class WpfChartStripCollectionModel : ChartElementCollectionModelBase {
        public WpfChartStripCollectionModel(ChartModelElement parent, IList strips) : base(parent, strips) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartStripModel(this, (Strip)chartElement); }
    }
    public class WpfChartScaleBreakModel : ChartModelElement {
        public WpfChartScaleBreakModel(ChartModelElement parent, ScaleBreak scaleBreak) : base(parent, scaleBreak) { }
        public ScaleBreak ScaleBreak { get { return (ScaleBreak)ChartElement; } }
    }
    public class WpfChartScaleBreakCollectionModel : ChartElementCollectionModelBase {
        public WpfChartScaleBreakCollectionModel(ChartModelElement parent, IList scaleBreaks) : base(parent, scaleBreaks) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartScaleBreakModel(this, (ScaleBreak)chartElement); }
    }
    public class WpfChartAxisCustomLabelModel : ChartModelElement {
        public WpfChartAxisCustomLabelModel(ChartModelElement parent, CustomAxisLabel label) : base(parent, label) { }
        public CustomAxisLabel Label { get { return (CustomAxisLabel)ChartElement; } }
        public override string DisplayName { get { return Label.Content != null ? Label.Content.ToString() : base.DisplayName; } }
    }
    public class WpfChartAxisCustomLabelCollectionModel : ChartElementCollectionModelBase {
        public WpfChartAxisCustomLabelCollectionModel(ChartModelElement parent, IList labels) : base(parent, labels) { }
        protected override ChartModelElement CreateModel(object chartElement, int index) { return new WpfChartAxisCustomLabelModel(this, (CustomAxisLabel)chartElement); }
    }
}
