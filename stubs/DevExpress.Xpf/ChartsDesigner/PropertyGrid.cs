// Stand-in for the chart designer's property-grid models (the rest of the designer assembly that fragment 031 belongs to): a grid model
// shows the properties of one chart part and writes each change through a command, so that it can be undone. Nested models edit a
// part below it and write through the owner's command with a path ("LineStyle.Thickness").
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media;
using DevExpress.Xpf.Charts;

namespace DevExpress.Charts.Designer.Native {
    /// <summary>A model that can be shown or hidden from the designer.</summary>
    public interface ISupportVisibleModel { bool Visible { get; set; } }

    public abstract class PropertyGridModelBase : INotifyPropertyChanged {
        ChartModelElement modelElement;
        WpfChartModel chartModel;
        protected PropertyGridModelBase() : this(null) { }
        protected PropertyGridModelBase(ChartModelElement modelElement, string propertyPath = "") {
            this.modelElement = modelElement;
            chartModel = modelElement != null ? modelElement.ChartModel : null;
            PropertyPath = propertyPath ?? string.Empty;
            UpdateCommands();
        }
        public ChartModelElement ModelElement { get { return modelElement; } }
        public WpfChartModel ChartModel { get { return chartModel; } }
        /// <summary>The path from the model element's chart part to the part this model edits, ending with a dot (empty for the part itself).</summary>
        protected string PropertyPath { get; private set; }
        protected virtual string Name { get { return GetType().Name; } }
        protected virtual ICommand SetObjectPropertyCommand { get { return null; } }
        /// <summary>Writes a property of the edited part through the set-property command.</summary>
        protected void SetProperty(string propertyName, object value) {
            ICommand command = SetObjectPropertyCommand;
            if(command == null) throw new InvalidOperationException(Name + " has no command to set " + propertyName + ".");
            command.Execute(new SetPropertyInfo(modelElement, PropertyPath + propertyName, value));
            Update();
        }
        protected void SetProperty(ICommand command, object value) {
            command.Execute(value);
            Update();
        }
        /// <summary>Points the model at another model element (an item re-made after undo or redo).</summary>
        public void UpdateModelElement(ChartModelElement modelElement) {
            this.modelElement = modelElement;
            chartModel = modelElement != null ? modelElement.ChartModel : chartModel;
            UpdateCommands();
            Update();
        }
        public void Update() {
            UpdateInternal();
            OnPropertyChanged(string.Empty);
        }
        protected virtual void UpdateInternal() { }
        protected virtual void UpdateCommands() { }
        public event PropertyChangedEventHandler PropertyChanged;
        protected void OnPropertyChanged(string propertyName) {
            PropertyChangedEventHandler handler = PropertyChanged;
            if(handler != null) handler(this, new PropertyChangedEventArgs(propertyName));
        }
        public override string ToString() { return ChartDesignerLocalizer.SplitWords(Name); }
    }

    public abstract class NestedElementPropertyGridModelBase : PropertyGridModelBase {
        protected NestedElementPropertyGridModelBase() : base(null) { }
        protected NestedElementPropertyGridModelBase(ChartModelElement modelElement, string propertyPath) : base(modelElement, propertyPath) { }
    }

    /// <summary>Edits the font and colour of a chart part that shows text.</summary>
    public abstract class TextElementPropertyGridModelBase<T> : PropertyGridModelBase where T : Control {
        readonly T textElement;
        protected TextElementPropertyGridModelBase(T textElement, ChartModelElement modelElement, string propertyPath = "") : base(modelElement, propertyPath) { this.textElement = textElement; }
        protected virtual T TextElement { get { return textElement; } }
        [Category("Appearance")]
        public Brush Foreground { get { return TextElement.Foreground; } set { SetProperty("Foreground", value); } }
        [Category("Appearance")]
        public double FontSize { get { return TextElement.FontSize; } set { SetProperty("FontSize", value); } }
        [Category("Appearance")]
        public FontStretch FontStretch { get { return TextElement.FontStretch; } set { SetProperty("FontStretch", value); } }
        [Category("Appearance")]
        public FontWeight FontWeight { get { return TextElement.FontWeight; } set { SetProperty("FontWeight", value); } }
        [Category("Appearance")]
        public FontStyle FontStyle { get { return TextElement.FontStyle; } set { SetProperty("FontStyle", value); } }
        [Category("Appearance")]
        public FontFamily FontFamily { get { return TextElement.FontFamily; } set { SetProperty("FontFamily", value); } }
        /// <summary>Puts each font setting back to the control default.</summary>
        public void ResetFont() {
            ResetForegroundImpl();
            ResetFontSizeImpl();
            ResetFontStretchImpl();
            ResetFontWeightImpl();
            ResetFontStyleImpl();
            ResetFontFamilyImpl();
        }
        protected virtual void ResetForegroundImpl() { SetProperty("Foreground", Control.ForegroundProperty.DefaultMetadata.DefaultValue); }
        protected virtual void ResetFontSizeImpl() { SetProperty("FontSize", Control.FontSizeProperty.DefaultMetadata.DefaultValue); }
        protected virtual void ResetFontStretchImpl() { SetProperty("FontStretch", Control.FontStretchProperty.DefaultMetadata.DefaultValue); }
        protected virtual void ResetFontWeightImpl() { SetProperty("FontWeight", Control.FontWeightProperty.DefaultMetadata.DefaultValue); }
        protected virtual void ResetFontStyleImpl() { SetProperty("FontStyle", Control.FontStyleProperty.DefaultMetadata.DefaultValue); }
        protected virtual void ResetFontFamilyImpl() { SetProperty("FontFamily", Control.FontFamilyProperty.DefaultMetadata.DefaultValue); }
    }
    public abstract class NestedTextElementPropertyGridModelBase<T> : TextElementPropertyGridModelBase<T> where T : Control {
        protected NestedTextElementPropertyGridModelBase(T textElement, ChartModelElement modelElement, string propertyPath) : base(textElement, modelElement, propertyPath) { }
    }

    /// <summary>Edits a series; the subclasses add the settings of each series kind.</summary>
    public abstract class WpfChartSeriesPropertyGridModel : PropertyGridModelBase {
        readonly SetSeriesPropertyCommand setPropertyCommand;
        WpfChartSeriesLabelPropertyGridModel label;
        protected WpfChartSeriesPropertyGridModel(WpfChartModel chartModel, WpfChartSeriesModel seriesModel) : base(seriesModel) {
            setPropertyCommand = new SetSeriesPropertyCommand(chartModel);
        }
        public WpfChartSeriesModel SeriesModel { get { return (WpfChartSeriesModel)ModelElement; } }
        protected internal Series Series { get { return SeriesModel.Series; } }
        protected Series SeriesCore { get { return Series; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        protected override string Name { get { return SeriesModel.Name; } }
        [Category("Common")]
        public string DisplayName { get { return Series.DisplayName; } set { SetProperty("DisplayName", value); } }
        [Category("Data")]
        public string ArgumentDataMember { get { return Series.ArgumentDataMember; } set { SetProperty("ArgumentDataMember", value); } }
        [Category("Elements"), TypeConverter(typeof(ExpandableObjectConverter))]
        public WpfChartSeriesLabelPropertyGridModel Label { get { return label; } }
        protected virtual WpfChartSeriesLabelPropertyGridModel CreateSeriesLabelModel() { return new WpfChartSeriesLabelPropertyGridModel(ChartModel, Series.Label); }
        protected virtual WpfChartTopNOptionsPropertyGridModel CreateTopNOptionsModel(WpfChartModel chartModel, TopNOptionsBase topNOptions, string path) {
            return new WpfChartTopNOptionsPropertyGridModel(chartModel, topNOptions, path);
        }
        protected override void UpdateInternal() {
            base.UpdateInternal();
            label = Series.Label != null ? CreateSeriesLabelModel() : null;
        }
        /// <summary>The grid model that fits the series kind.</summary>
        public static WpfChartSeriesPropertyGridModel Create(WpfChartModel chartModel, WpfChartSeriesModel seriesModel) {
            Type type = Type.GetType(typeof(WpfChartSeriesPropertyGridModel).Namespace + ".WpfChart" + seriesModel.Series.GetType().Name + "PropertyGridModel");
            return type != null ? (WpfChartSeriesPropertyGridModel)Activator.CreateInstance(type, chartModel, seriesModel) : null;
        }
    }

    /// <summary>Edits the labels of a series; the subclasses stand for the label kinds of the series kinds.</summary>
    public class WpfChartSeriesLabelPropertyGridModel : NestedTextElementPropertyGridModelBase<SeriesLabel> {
        readonly SetSeriesPropertyCommand setPropertyCommand;
        public WpfChartSeriesLabelPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(label, chartModel != null ? chartModel.SelectedModel : null, "Label.") {
            setPropertyCommand = new SetSeriesPropertyCommand(chartModel);
        }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public bool Visible { get { return TextElement.Visible; } set { SetProperty("Visible", value); } }
        public string TextPattern { get { return TextElement.TextPattern; } set { SetProperty("TextPattern", value); } }
    }
    public class WpfChartSeriesLabelMarkerSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelMarkerSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelMarkerSeries3DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelMarkerSeries3DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelBubbleSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelBubbleSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelBarSideBySideSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelBarSideBySideSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelBarSideBySideStackedSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelBarSideBySideStackedSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelRangeBarSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelRangeBarSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelCircularSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelCircularSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelCircularRangeAreaSeries2DPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelCircularRangeAreaSeries2DPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }
    public class WpfChartSeriesLabelPieSeriesPropertyGridModel : WpfChartSeriesLabelPropertyGridModel { public WpfChartSeriesLabelPieSeriesPropertyGridModel(WpfChartModel chartModel, SeriesLabel label) : base(chartModel, label) { } }

    /// <summary>Edits a part below a series (border, options) through the series' set-property command.</summary>
    public abstract class SeriesPartPropertyGridModelBase : NestedElementPropertyGridModelBase {
        readonly SetSeriesPropertyCommand setPropertyCommand;
        protected SeriesPartPropertyGridModelBase(WpfChartModel chartModel, string propertyPath) : base(chartModel != null ? chartModel.SelectedModel : null, propertyPath) {
            setPropertyCommand = new SetSeriesPropertyCommand(chartModel);
        }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
    }
    public class WpfChartSeriesBorderPropertyGridModel : SeriesPartPropertyGridModelBase {
        readonly SeriesBorder border;
        public WpfChartSeriesBorderPropertyGridModel(WpfChartModel chartModel, SeriesBorder border, string propertyPath) : base(chartModel, propertyPath) { this.border = border; }
        protected internal SeriesBorder Border { get { return border; } }
        public SolidColorBrush Brush { get { return border.Brush; } set { SetProperty("Brush", value); } }
    }
    public class WpfChartRangeControlOptionsPropertyGridModel : SeriesPartPropertyGridModelBase {
        readonly RangeControlOptions options;
        public WpfChartRangeControlOptionsPropertyGridModel(WpfChartModel chartModel, RangeControlOptions options, string propertyPath) : base(chartModel, propertyPath) { this.options = options; }
        protected internal RangeControlOptions RangeControlOptions { get { return options; } }
        public ValueLevel ValueLevel { get { return options.ValueLevel; } set { SetProperty("ValueLevel", value); } }
    }
    public class WpfChartReductionStockOptionsPropertyGridModel : SeriesPartPropertyGridModelBase {
        readonly ReductionStockOptions options;
        public WpfChartReductionStockOptionsPropertyGridModel(WpfChartModel chartModel, ReductionStockOptions options) : base(chartModel, "ReductionOptions.") { this.options = options; }
        protected internal ReductionStockOptions ReductionOptions { get { return options; } }
        public bool Enabled { get { return options.Enabled; } set { SetProperty("Enabled", value); } }
        public ValueLevel Level { get { return options.Level; } set { SetProperty("Level", value); } }
    }
    /// <summary>Edits the Top N options of a series; pie series have their own kind.</summary>
    public class WpfChartTopNOptionsPropertyGridModel : SeriesPartPropertyGridModelBase {
        readonly TopNOptionsBase options;
        public WpfChartTopNOptionsPropertyGridModel() : this(null, null, string.Empty) { }
        public WpfChartTopNOptionsPropertyGridModel(WpfChartModel chartModel, TopNOptionsBase options, string propertyPath) : base(chartModel, propertyPath) { this.options = options; }
        protected internal TopNOptionsBase TopNOptions { get { return options; } }
        public bool ShowOthers { get { return options.ShowOthers; } set { SetProperty("ShowOthers", value); } }
        public static WpfChartTopNOptionsPropertyGridModel CreatePiePropertyGridModel(WpfChartModel chartModel, TopNOptionsBase options, string propertyPath) {
            return new WpfChartTopNOptionsPropertyGridModel(chartModel, options, propertyPath);
        }
    }
    public class WpfChartCountTopNOptionsPropertyGridModel : WpfChartTopNOptionsPropertyGridModel { }
    public class WpfChartValueTopNOptionsPropertyGridModel : WpfChartTopNOptionsPropertyGridModel { }
    public class WpfChartPercentageTopNOptionsPropertyGridModel : WpfChartTopNOptionsPropertyGridModel { }

    /// <summary>Edits a line style; the owner's command writes it, with the owner's path.</summary>
    public class WpfChartLineStylePropertyGridModel : NestedElementPropertyGridModelBase {
        readonly LineStyle lineStyle;
        readonly ICommand setPropertyCommand;
        public WpfChartLineStylePropertyGridModel(ChartModelElement modelElement, LineStyle lineStyle, ICommand setPropertyCommand, string propertyPath) : base(modelElement, propertyPath) {
            this.lineStyle = lineStyle;
            this.setPropertyCommand = setPropertyCommand;
        }
        protected internal LineStyle LineStyle { get { return lineStyle; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public int Thickness { get { return lineStyle.Thickness; } set { SetProperty("Thickness", value); } }
        [TypeConverter(typeof(ExpandableObjectConverter))]
        public WpfChartDashStylePropertyGridModel DashStyle {
            get { return lineStyle.DashStyle != null ? new WpfChartDashStylePropertyGridModel(ModelElement, this, setPropertyCommand, PropertyPath + "DashStyle.") : null; }
            set { SetProperty("DashStyle", value != null ? value.ActualDashStyle : null); }
        }
    }
    public partial class WpfChartDashStylePropertyGridModel {
        /// <summary>A model that only carries a dash style to the line style it is set on.</summary>
        public WpfChartDashStylePropertyGridModel(DashStyle dashStyle) : base(null, string.Empty) {
            if(dashStyle != null) {
                dashes = new DashesPropertyGridModelCollection(dashStyle.Dashes, null, this);
                offset = dashStyle.Offset;
            }
        }
    }
    /// <summary>The dash lengths of a dash style; a change writes the whole style back to the line style.</summary>
    public class DashesPropertyGridModelCollection : ObservableCollection<double> {
        readonly WpfChartLineStylePropertyGridModel lineStyleModel;
        readonly WpfChartDashStylePropertyGridModel dashStyleModel;
        public DashesPropertyGridModelCollection(DoubleCollection dashes, WpfChartLineStylePropertyGridModel lineStyleModel, WpfChartDashStylePropertyGridModel dashStyleModel) : base(dashes ?? new DoubleCollection()) {
            this.lineStyleModel = lineStyleModel;
            this.dashStyleModel = dashStyleModel;
        }
        protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
            base.OnCollectionChanged(e);
            if(lineStyleModel != null) lineStyleModel.DashStyle = dashStyleModel;
        }
        public override string ToString() { return "(Collection)"; }
    }

    public class WpfChartIndicatorPropertyGridModel : PropertyGridModelBase {
        SetIndicatorPropertyCommand setPropertyCommand;
        public WpfChartIndicatorPropertyGridModel() : this(null) { }
        public WpfChartIndicatorPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { UpdateInternal(); }
        protected internal WpfChartIndicatorModel IndicatorModel { get { return ModelElement as WpfChartIndicatorModel; } }
        protected internal Indicator Indicator { get { return IndicatorModel != null ? IndicatorModel.Indicator : null; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        protected override void UpdateCommands() { setPropertyCommand = ChartModel != null ? new SetIndicatorPropertyCommand(ChartModel) : null; }
        [Category("Common")]
        public string LegendText { get { return Indicator.LegendText; } set { SetProperty("LegendText", value); } }
        [Category("Behavior")]
        public bool ShowInLegend { get { return Indicator.ShowInLegend; } set { SetProperty("ShowInLegend", value); } }
        public override string ToString() { return IndicatorModel != null ? IndicatorModel.Name : base.ToString(); }
        /// <summary>The grid model that fits the indicator kind.</summary>
        public static WpfChartIndicatorPropertyGridModel Create(WpfChartIndicatorModel indicatorModel) {
            Type type = Type.GetType(typeof(WpfChartIndicatorPropertyGridModel).Namespace + ".WpfChart" + indicatorModel.Indicator.GetType().Name + "PropertyGridModel");
            return type != null ? (WpfChartIndicatorPropertyGridModel)Activator.CreateInstance(type, indicatorModel) : new WpfChartIndicatorPropertyGridModel(indicatorModel);
        }
    }

    /// <summary>Edits a title of the chart or of a series.</summary>
    public class WpfChartTitleBasePropertyGridModel : PropertyGridModelBase {
        SetTitlePropertyCommand setPropertyCommand;
        public WpfChartTitleBasePropertyGridModel() : this(null) { }
        public WpfChartTitleBasePropertyGridModel(ChartModelElement titleModel, string propertyPath = "") : base(titleModel, propertyPath) { }
        protected internal virtual TitleBase Title { get { WpfChartTitleModel model = ModelElement as WpfChartTitleModel; return model != null ? model.Title : null; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        protected override void UpdateCommands() { setPropertyCommand = ChartModel != null ? new SetTitlePropertyCommand(ChartModel) : null; }
        /// <summary>Whether the title shows; a model not yet on a chart keeps the value until it is added.</summary>
        public bool Visible {
            get { return Title != null ? Title.Visible ?? true : visible; }
            set { if(Title != null) SetProperty("Visible", value); else visible = value; }
        }
        bool visible = true;
        public object Content { get { return Title != null ? Title.Content : null; } set { SetProperty("Content", value); } }
    }
    public class WpfChartTitlePropertyGridModel : WpfChartTitleBasePropertyGridModel {
        public WpfChartTitlePropertyGridModel() : this(null) { }
        public WpfChartTitlePropertyGridModel(WpfChartTitleModel titleModel) : base(titleModel) { }
        internal WpfChartTitleModel TitleModel { get { return ModelElement as WpfChartTitleModel; } }
        public DevExpress.Xpf.Charts.Dock Dock { get { Title title = Title as Title; return title != null ? title.Dock : DevExpress.Xpf.Charts.Dock.Top; } set { SetProperty("Dock", value); } }
        public HorizontalAlignment HorizontalAlignment { get { return Title != null ? Title.HorizontalAlignment : HorizontalAlignment.Center; } set { SetProperty("HorizontalAlignment", value); } }
        public VerticalAlignment VerticalAlignment { get { return Title != null ? Title.VerticalAlignment : VerticalAlignment.Top; } set { SetProperty("VerticalAlignment", value); } }
    }
    /// <summary>The titles of a pie series, kept in step with the series' title models.</summary>
    public class SeriesTitlePropertyGridModelCollection : PropertyGridModelCollectionGeneric<WpfChartTitlePropertyGridModel> {
        public SeriesTitlePropertyGridModelCollection(WpfChartModel chartModel, WpfChartSeriesModel seriesModel) {
            if(seriesModel != null && seriesModel.TitleCollectionModel != null)
                foreach(WpfChartTitleModel titleModel in seriesModel.TitleCollectionModel.ModelCollection)
                    Add((WpfChartTitlePropertyGridModel)titleModel.PropertyGridModel);
        }
    }
    public class WpfChartConstantLineTitlePropertyGridModel : WpfChartTitleBasePropertyGridModel {
        public WpfChartConstantLineTitlePropertyGridModel() { }
        public WpfChartConstantLineTitlePropertyGridModel(WpfChartConstantLineModel lineModel) : base(lineModel, "Title.") { }
        protected internal override TitleBase Title { get { WpfChartConstantLineModel model = ModelElement as WpfChartConstantLineModel; return model != null ? model.ConstantLine.Title : null; } }
        ConstantLineTitle LineTitle { get { return (ConstantLineTitle)Title; } }
        public ConstantLineTitleAlignment Alignment { get { return LineTitle != null ? LineTitle.Alignment : ConstantLineTitleAlignment.Near; } set { SetProperty("Alignment", value); } }
        public bool ShowBelowLine { get { return LineTitle != null && LineTitle.ShowBelowLine; } set { SetProperty("ShowBelowLine", value); } }
    }
    public class WpfChartConstantLinePropertyGridModel : PropertyGridModelBase {
        readonly SetAxisPropertyCommand setPropertyCommand;
        public WpfChartConstantLinePropertyGridModel(WpfChartConstantLineModel lineModel) : base(lineModel) { setPropertyCommand = new SetAxisPropertyCommand(lineModel.ChartModel); }
        ConstantLine ConstantLine { get { return ((WpfChartConstantLineModel)ModelElement).ConstantLine; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public object Value { get { return ConstantLine.Value; } set { SetProperty("Value", value); } }
        /// <summary>The line's title; setting a model gives the line a new title, setting null takes it away.</summary>
        public WpfChartConstantLineTitlePropertyGridModel Title {
            get { return ConstantLine.Title != null ? new WpfChartConstantLineTitlePropertyGridModel((WpfChartConstantLineModel)ModelElement) : null; }
            set { SetProperty("Title", value != null ? new ConstantLineTitle() : null); }
        }
    }
    /// <summary>The title options of the options panel: they read and write the title of the edited part, making it when needed.</summary>
    public abstract class WpfChartTitleOptionsPropertyGridModelBase : NestedElementPropertyGridModelBase {
        protected abstract WpfChartTitleBasePropertyGridModel TitleModel { get; }
        protected abstract void CreateTitleIfNecessary();
        public bool Visible {
            get { return TitleModel != null && TitleModel.Visible; }
            set { CreateTitleIfNecessary(); TitleModel.Visible = value; }
        }
        public object Content {
            get { return TitleModel != null ? TitleModel.Content : null; }
            set { CreateTitleIfNecessary(); TitleModel.Content = value; }
        }
    }
    public class WpfChartLegendTitlePropertyGridModel : WpfChartTitleBasePropertyGridModel {
        readonly LegendTitle title;
        public WpfChartLegendTitlePropertyGridModel(WpfChartLegendModel legendModel, LegendTitle title) : base(legendModel, "Title.") { this.title = title; }
        protected internal override TitleBase Title { get { return title; } }
        protected override void UpdateCommands() { }
        protected override ICommand SetObjectPropertyCommand { get { return ChartModel != null ? new SetLegendPropertyCommand(ChartModel) : null; } }
    }
    public class WpfChartLegendTitleOptionsPropertyGridModel : WpfChartTitleOptionsPropertyGridModelBase {
        readonly WpfChartModel chartModel;
        public WpfChartLegendTitleOptionsPropertyGridModel(WpfChartModel chartModel) { this.chartModel = chartModel; }
        WpfChartLegendModel LegendModel { get { return chartModel != null ? chartModel.SelectedModel as WpfChartLegendModel : null; } }
        protected override WpfChartTitleBasePropertyGridModel TitleModel {
            get { return LegendModel != null && LegendModel.Legend.Title != null ? new WpfChartLegendTitlePropertyGridModel(LegendModel, LegendModel.Legend.Title) : null; }
        }
        protected override void CreateTitleIfNecessary() {
            if(LegendModel != null && LegendModel.Legend.Title == null)
                new SetLegendPropertyCommand(chartModel).Execute(new SetPropertyInfo(LegendModel, "Title", new LegendTitle()));
        }
    }

    public class WpfChartPanePropertyGridModel : PropertyGridModelBase {
        SetPanePropertyCommand setPropertyCommand;
        public WpfChartPanePropertyGridModel() : this(null) { }
        public WpfChartPanePropertyGridModel(WpfChartPaneModel paneModel) : base(paneModel) { }
        internal WpfChartPaneModel PaneModel { get { return ModelElement as WpfChartPaneModel; } }
        internal Pane Pane { get { return PaneModel != null ? PaneModel.Pane : null; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        protected override void UpdateCommands() { setPropertyCommand = ChartModel != null ? new SetPanePropertyCommand(ChartModel) : null; }
        public override string ToString() { return PaneModel != null ? PaneModel.Name : base.ToString(); }
    }
    public class PieTotalLabelPropertyGridModel : NestedElementPropertyGridModelBase {
        readonly PieTotalLabel totalLabel;
        readonly SetSeriesPropertyCommand setPropertyCommand;
        public PieTotalLabelPropertyGridModel(WpfChartSeriesModel seriesModel, PieTotalLabel totalLabel) : base(seriesModel, "TotalLabel.") {
            this.totalLabel = totalLabel;
            setPropertyCommand = new SetSeriesPropertyCommand(seriesModel.ChartModel);
        }
        protected internal PieTotalLabel TotalLabel { get { return totalLabel; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public string TextPattern { get { return totalLabel.TextPattern; } set { SetProperty("TextPattern", value); } }
    }

    /// <summary>Edits where an annotation points; made for the annotation's anchor point.</summary>
    public class WpfAnnotationAnchorPointPropertyGridModel : NestedElementPropertyGridModelBase {
        readonly AnnotationAnchorPoint anchorPoint;
        readonly SetAnnotationPropertyCommand setPropertyCommand;
        public WpfAnnotationAnchorPointPropertyGridModel() : this(null, null) { }
        public WpfAnnotationAnchorPointPropertyGridModel(WpfChartAnnotationModel annotationModel, AnnotationAnchorPoint anchorPoint) : base(annotationModel, "AnchorPoint.") {
            this.anchorPoint = anchorPoint;
            setPropertyCommand = annotationModel != null ? new SetAnnotationPropertyCommand(annotationModel.ChartModel) : null;
        }
        protected internal AnnotationAnchorPoint AnchorPoint { get { return anchorPoint; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public virtual AnnotationAnchorPoint CreateAnchorPoint() { return new ChartAnchorPoint(); }
        public static WpfAnnotationAnchorPointPropertyGridModel CreatePropertyGridModelForAnchorPoint(WpfChartAnnotationModel annotationModel) {
            return new WpfAnnotationAnchorPointPropertyGridModel(annotationModel, annotationModel.Annotation.AnchorPoint);
        }
    }
    public class WpfAnnotationShapePositionPropertyGridModel : NestedElementPropertyGridModelBase {
        readonly AnnotationShapePosition shapePosition;
        readonly SetAnnotationPropertyCommand setPropertyCommand;
        public WpfAnnotationShapePositionPropertyGridModel() : this(null, null) { }
        public WpfAnnotationShapePositionPropertyGridModel(WpfChartAnnotationModel annotationModel, AnnotationShapePosition shapePosition) : base(annotationModel, "ShapePosition.") {
            this.shapePosition = shapePosition;
            setPropertyCommand = annotationModel != null ? new SetAnnotationPropertyCommand(annotationModel.ChartModel) : null;
        }
        protected internal AnnotationShapePosition ShapePosition { get { return shapePosition; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public virtual AnnotationShapePosition CreateShapePosition() { return new RelativePosition(); }
        public static WpfAnnotationShapePositionPropertyGridModel CreatePropertyGridModelForShapePosition(WpfChartAnnotationModel annotationModel) {
            return new WpfAnnotationShapePositionPropertyGridModel(annotationModel, annotationModel.Annotation.ShapePosition);
        }
    }

    /// <summary>Scale options offered for an axis: each model makes the options of its kind.</summary>
    public abstract class WpfChartScaleOptionsPropertyGridModelBase : NestedElementPropertyGridModelBase {
        public abstract ScaleOptionsBase CreateScaleOptions();
    }
    public class WpfChartAutomaticNumericScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new AutomaticNumericScaleOptions(); } }
    public class WpfChartManualNumericScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new ManualNumericScaleOptions(); } }
    public class WpfChartContinuousNumericScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new ContinuousNumericScaleOptions(); } }
    public class WpfChartAutomaticDateTimeScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new AutomaticDateTimeScaleOptions(); } }
    public class WpfChartManualDateTimeScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new ManualDateTimeScaleOptions(); } }
    public class WpfChartContinuousDateTimeScaleOptionsPropertyGridModel : WpfChartScaleOptionsPropertyGridModelBase { public override ScaleOptionsBase CreateScaleOptions() { return new ContinuousDateTimeScaleOptions(); } }
    public class WorkdaysOptionsPropertyGridModel : NestedElementPropertyGridModelBase {
        public WorkdaysOptions CreateWorkdaysOptions() { return new WorkdaysOptions(); }
    }

    /// <summary>Colorizers offered for a series.</summary>
    public class ColorObjectColorizerPropertyGridModel : NestedElementPropertyGridModelBase { }
    public class KeyColorColorizerPropertyGridModel : NestedElementPropertyGridModelBase { }
    public class RangeColorizerPropertyGridModel : NestedElementPropertyGridModelBase { }

    /// <summary>Dates of the workdays options of an axis (holidays or exact workdays); additions and removals run commands.</summary>
    public abstract class DateTimePropertyGridModelCollection : ObservableCollection<DateTime> {
        readonly WpfChartModel chartModel;
        readonly WpfChartAxisModel axisModel;
        protected DateTimePropertyGridModelCollection(WpfChartModel chartModel, WpfChartAxisModel axisModel) {
            this.chartModel = chartModel;
            this.axisModel = axisModel;
        }
        protected WpfChartModel ChartModel { get { return chartModel; } }
        protected WpfChartAxisModel AxisModel { get { return axisModel; } }
        /// <summary>False while the collection is filled from the options, so that filling runs no command.</summary>
        protected bool AllowExecuteCommand { get; private set; } = true;
        protected abstract IEnumerable<DateTime> GetCollection(WorkdaysOptions options);
        public void UpdateCollection(WorkdaysOptions options) {
            AllowExecuteCommand = false;
            try {
                Clear();
                if(options != null) foreach(DateTime date in GetCollection(options)) Add(date);
            }
            finally {
                AllowExecuteCommand = true;
            }
        }
        public override string ToString() { return "(Collection)"; }
    }
}
