// Stand-in for the outside WPF chart control (DevExpress.Xpf.Charts): the chart, its diagram, axes, panes, legend, series and scale
// options as dependency objects that keep what is set on them. No rendering.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.Xpf.Charts {
    public enum DateTimeMeasureUnit { Millisecond, Second, Minute, Hour, Day, Week, Month, Quarter, Year }
    public enum ScaleType { Auto, Qualitative, Numerical, DateTime }

    /// <summary>A chart part that knows the part that owns it.</summary>
    public interface IOwnedElement { object Owner { get; } }

    public abstract class ChartElement : Control, IOwnedElement {
        public object Owner { get; internal set; }
        protected T Own<T>(T element) where T : ChartElement {
            if(element != null) element.Owner = this;
            return element;
        }
    }

    public abstract class ChartDependencyObject : Freezable, IOwnedElement {
        public object Owner { get; internal set; }
        protected override Freezable CreateInstanceCore() { return (Freezable)Activator.CreateInstance(GetType()); }
    }

    public partial class ChartControl : Control {
        public static readonly DependencyProperty DiagramProperty = DependencyProperty.Register("Diagram", typeof(Diagram), typeof(ChartControl), new PropertyMetadata(null, (d, e) => ((ChartControl)d).Adopt(e.NewValue)));
        public static readonly DependencyProperty LegendProperty = DependencyProperty.Register("Legend", typeof(Legend), typeof(ChartControl), new PropertyMetadata(null, (d, e) => ((ChartControl)d).Adopt(e.NewValue)));
        public static readonly DependencyProperty CrosshairOptionsProperty = DependencyProperty.Register("CrosshairOptions", typeof(CrosshairOptions), typeof(ChartControl), new PropertyMetadata(null));
        public static readonly DependencyProperty PaletteProperty = DependencyProperty.Register("Palette", typeof(Palette), typeof(ChartControl), new PropertyMetadata(null));
        public ChartControl() { Palette = new Palette(); }
        void Adopt(object element) {
            ChartElement chartElement = element as ChartElement;
            if(chartElement != null) chartElement.Owner = this;
        }
        public Diagram Diagram { get { return (Diagram)GetValue(DiagramProperty); } set { SetValue(DiagramProperty, value); } }
        public Legend Legend { get { return (Legend)GetValue(LegendProperty); } set { SetValue(LegendProperty, value); } }
        public CrosshairOptions CrosshairOptions { get { return (CrosshairOptions)GetValue(CrosshairOptionsProperty); } set { SetValue(CrosshairOptionsProperty, value); } }
        public Palette Palette { get { return (Palette)GetValue(PaletteProperty); } set { SetValue(PaletteProperty, value); } }
        public bool CrosshairEnabled { get; set; } = true;
        readonly TitleCollection titles = new TitleCollection();
        readonly AnnotationCollection annotations = new AnnotationCollection();
        readonly LegendCollection legends = new LegendCollection();
        public TitleCollection Titles { get { return titles; } }
        public AnnotationCollection Annotations { get { return annotations; } }
        public LegendCollection Legends { get { return legends; } }
    }
    public class TitleCollection : ObservableCollection<TitleBase> { }
    public class AnnotationCollection : ObservableCollection<Annotation> { }
    public class LegendCollection : ObservableCollection<Legend> { }
    public class PaneCollection : ObservableCollection<Pane> { }

    /// <summary>The colours the series take in turn.</summary>
    public class Palette : Freezable {
        readonly ObservableCollection<Color> colors = new ObservableCollection<Color>();
        public ObservableCollection<Color> Colors { get { return colors; } }
        public int Count { get { return colors.Count; } }
        public Color this[int index] { get { return colors.Count == 0 ? System.Windows.Media.Colors.Gray : colors[index % colors.Count]; } }
        public new Palette Clone() { return (Palette)base.Clone(); }
        protected override void CloneCore(Freezable source) {
            base.CloneCore(source);
            foreach(Color color in ((Palette)source).colors) colors.Add(color);
        }
        protected override Freezable CreateInstanceCore() { return (Freezable)Activator.CreateInstance(GetType()); }
    }

    public class SeriesCollection : ObservableCollection<Series> { }

    public abstract partial class Diagram : ChartElement {
        readonly SeriesCollection series = new SeriesCollection();
        protected Diagram() { series.CollectionChanged += (s, e) => { if(e.NewItems != null) foreach(Series item in e.NewItems) item.Owner = this; }; }
        public SeriesCollection Series { get { return series; } }
    }

    public partial class XYDiagram2D : Diagram {
        public static readonly DependencyProperty AxisXProperty = DependencyProperty.Register("AxisX", typeof(AxisX2D), typeof(XYDiagram2D), new PropertyMetadata(null, OnPartChanged));
        public static readonly DependencyProperty AxisYProperty = DependencyProperty.Register("AxisY", typeof(AxisY2D), typeof(XYDiagram2D), new PropertyMetadata(null, OnPartChanged));
        public static readonly DependencyProperty DefaultPaneProperty = DependencyProperty.Register("DefaultPane", typeof(Pane), typeof(XYDiagram2D), new PropertyMetadata(null, OnPartChanged));
        static void OnPartChanged(DependencyObject d, DependencyPropertyChangedEventArgs e) {
            ChartElement element = e.NewValue as ChartElement;
            if(element != null) element.Owner = d;
        }
        public AxisX2D AxisX { get { return (AxisX2D)GetValue(AxisXProperty); } set { SetValue(AxisXProperty, value); } }
        public AxisY2D AxisY { get { return (AxisY2D)GetValue(AxisYProperty); } set { SetValue(AxisYProperty, value); } }
        public Pane DefaultPane { get { return (Pane)GetValue(DefaultPaneProperty); } set { SetValue(DefaultPaneProperty, value); } }
        /// <summary>The axis in use: the one set, else one made on first use.</summary>
        public AxisX2D ActualAxisX { get { if(AxisX == null) AxisX = new AxisX2D(); return AxisX; } }
        public AxisY2D ActualAxisY { get { if(AxisY == null) AxisY = new AxisY2D(); return AxisY; } }
        readonly SecondaryAxisXCollection secondaryAxesX = new SecondaryAxisXCollection();
        readonly SecondaryAxisYCollection secondaryAxesY = new SecondaryAxisYCollection();
        readonly PaneCollection panes = new PaneCollection();
        public SecondaryAxisXCollection SecondaryAxesX { get { return secondaryAxesX; } }
        public SecondaryAxisYCollection SecondaryAxesY { get { return secondaryAxesY; } }
        public PaneCollection Panes { get { return panes; } }
        /// <summary>
        /// PaneOrientation, EnableAxisXNavigation and EnableAxisYNavigation are plain CLR
        /// properties in this stub, while the library registers them as dependency properties on
        /// XYDiagram2D, so a style setter or binding that targets them has no dependency property
        /// to work through here.
        /// </summary>
        public Orientation PaneOrientation { get; set; } = Orientation.Vertical;
        public bool EnableAxisXNavigation { get; set; }
        public bool EnableAxisYNavigation { get; set; }
        /// <summary>
        /// Nothing in this stub raises Zoom on its own; only a subclass that calls RaiseZoom does,
        /// whereas the library's diagram raises the event when the user zooms it.
        /// </summary>
        public event EventHandler<XYDiagram2DZoomEventArgs> Zoom;
        protected void RaiseZoom(XYDiagram2DZoomEventArgs e) { EventHandler<XYDiagram2DZoomEventArgs> handler = Zoom; if(handler != null) handler(this, e); }
    }

    public partial class XYDiagram2DZoomEventArgs : RoutedEventArgs {
        public XYDiagram2DZoomEventArgs(double oldXZoomPercent, double newXZoomPercent) { OldXZoomPercent = oldXZoomPercent; NewXZoomPercent = newXZoomPercent; }
        public double OldXZoomPercent { get; private set; }
        public double NewXZoomPercent { get; private set; }
    }

    public partial class Pane : ChartElement {
        public StackedBarTotalLabel StackedBarTotalLabel { get; set; }
    }
    public partial class StackedBarTotalLabel : ChartElement { }
    public partial class CrosshairOptions : ChartDependencyObject {
        public bool ShowArgumentLine { get; set; } = true;
        public bool ShowValueLine { get; set; }
    }

    public partial class AxisTitle : ChartElement {
        public static readonly DependencyProperty ContentProperty = DependencyProperty.Register("Content", typeof(object), typeof(AxisTitle), new PropertyMetadata(null));
        public object Content { get { return GetValue(ContentProperty); } set { SetValue(ContentProperty, value); } }
    }
    public partial class AxisLabel : ChartElement { }
    public class AxisLabelItem {
        public AxisLabelItem(AxisLabel label, object value, string text) { Label = label; Value = value; Text = text; }
        public AxisLabel Label { get; private set; }
        public object Value { get; private set; }
        public string Text { get; private set; }
    }
    public class AxisLabelResolveOverlappingOptions : ChartDependencyObject {
        public bool AllowRotate { get; set; } = true;
        public bool AllowStagger { get; set; } = true;
        public bool AllowHide { get; set; } = true;
    }

    public partial class Range : ChartDependencyObject {
        public object MinValue { get; set; }
        public object MaxValue { get; set; }
        public bool AutoSideMargins { get; set; } = true;
        public double SideMarginsValue { get; set; }
    }

    public abstract class ScaleOptionsBase : ChartDependencyObject {
        public bool AutoGrid { get; set; } = true;
    }
    public abstract class DateTimeScaleOptionsBase : ScaleOptionsBase {
        public WorkdaysOptions WorkdaysOptions { get; set; }
    }
    public class AutomaticDateTimeScaleOptions : DateTimeScaleOptionsBase { }
    public abstract class NumericScaleOptionsBase : ScaleOptionsBase { }
    public class AutomaticNumericScaleOptions : NumericScaleOptionsBase { }
    public class ManualNumericScaleOptions : NumericScaleOptionsBase { }
    public class ContinuousNumericScaleOptions : NumericScaleOptionsBase { }
    public class ContinuousDateTimeScaleOptions : DateTimeScaleOptionsBase { }
    public partial class ManualDateTimeScaleOptions : DateTimeScaleOptionsBase {
        public DateTimeMeasureUnit MeasureUnit { get; set; } = DateTimeMeasureUnit.Day;
    }

    public abstract partial class AxisBase : ChartElement {
        public static readonly DependencyProperty LabelProperty = DependencyProperty.Register("Label", typeof(AxisLabel), typeof(AxisBase), new PropertyMetadata(null, OnOwnedChanged));
        public static readonly DependencyProperty TitleProperty = DependencyProperty.Register("Title", typeof(AxisTitle), typeof(AxisBase), new PropertyMetadata(null, OnOwnedChanged));
        protected static void OnOwnedChanged(DependencyObject d, DependencyPropertyChangedEventArgs e) {
            ChartElement element = e.NewValue as ChartElement;
            if(element != null) element.Owner = d;
        }
        public AxisLabel Label { get { return (AxisLabel)GetValue(LabelProperty); } set { SetValue(LabelProperty, value); } }
        public AxisTitle Title { get { return (AxisTitle)GetValue(TitleProperty); } set { SetValue(TitleProperty, value); } }
        /// <summary>The label in use: the one set, else one made on first use.</summary>
        public AxisLabel ActualLabel { get { if(Label == null) Label = new AxisLabel(); return Label; } }
        public bool Visible { get; set; } = true;
        public bool GridLinesVisible { get; set; }
    }

    public abstract partial class Axis2D : AxisBase {
        public static readonly DependencyProperty VisualRangeProperty = DependencyProperty.Register("VisualRange", typeof(Range), typeof(Axis2D), new PropertyMetadata(null));
        public static readonly DependencyProperty ResolveOverlappingOptionsProperty = DependencyProperty.RegisterAttached("ResolveOverlappingOptions", typeof(AxisLabelResolveOverlappingOptions), typeof(Axis2D), new PropertyMetadata(null));
        public static readonly DependencyProperty WholeRangeProperty = DependencyProperty.Register("WholeRange", typeof(Range), typeof(Axis2D), new PropertyMetadata(null));
        public static readonly DependencyProperty ScaleBreaksProperty = DependencyProperty.Register("ScaleBreaks", typeof(ScaleBreakCollection), typeof(Axis2D), new PropertyMetadata(null));
        readonly ConstantLineCollection constantLines = new ConstantLineCollection();
        readonly StripCollection strips = new StripCollection();
        readonly CustomAxisLabelCollection customLabels = new CustomAxisLabelCollection();
        protected Axis2D() { SetValue(ScaleBreaksProperty, new ScaleBreakCollection()); }
        public Range VisualRange { get { return (Range)GetValue(VisualRangeProperty); } set { SetValue(VisualRangeProperty, value); } }
        public Range WholeRange { get { return (Range)GetValue(WholeRangeProperty); } set { SetValue(WholeRangeProperty, value); } }
        public ScaleBreakCollection ScaleBreaks { get { return (ScaleBreakCollection)GetValue(ScaleBreaksProperty); } }
        public ConstantLineCollection ConstantLines { get { return constantLines; } }
        public StripCollection Strips { get { return strips; } }
        public CustomAxisLabelCollection CustomLabels { get { return customLabels; } }
        /// <summary>The whole range in internal (numeric) values: the range set, else the span of the diagram's data on this axis.</summary>
        public RangeInfo ActualWholeRange {
            get {
                double min, max;
                if(WholeRange != null && TryNumber(WholeRange.MinValue, out min) && TryNumber(WholeRange.MaxValue, out max)) return new RangeInfo(min, max);
                bool isArgument = this is AxisX2D;
                min = double.PositiveInfinity; max = double.NegativeInfinity;
                Diagram diagram = Owner as Diagram;
                if(diagram != null)
                    foreach(Series series in diagram.Series)
                        for(int i = 0; i < series.Points.Count; i++) {
                            double value;
                            if(!isArgument) value = series.Points[i].Value;
                            else if(!TryNumber(series.Points[i].Argument, out value)) value = i;
                            min = Math.Min(min, value);
                            max = Math.Max(max, value);
                        }
                return min <= max ? new RangeInfo(min, max) : new RangeInfo(0, 1);
            }
        }
        static bool TryNumber(object value, out double number) {
            number = 0;
            if(value is DateTime) { number = ((DateTime)value).ToOADate(); return true; }
            if(value == null || value is string) return false;
            try { number = Convert.ToDouble(value, System.Globalization.CultureInfo.InvariantCulture); return true; }
            catch(InvalidCastException) { return false; }
        }
        public DateTimeScaleOptionsBase DateTimeScaleOptions { get; set; }
        public static AxisLabelResolveOverlappingOptions GetResolveOverlappingOptions(AxisLabel label) { return (AxisLabelResolveOverlappingOptions)label.GetValue(ResolveOverlappingOptionsProperty); }
        public static void SetResolveOverlappingOptions(AxisLabel label, AxisLabelResolveOverlappingOptions options) { label.SetValue(ResolveOverlappingOptionsProperty, options); }
    }
    /// <summary>A range of an axis in internal values.</summary>
    public class RangeInfo {
        public RangeInfo(double min, double max) { ActualMinValueInternal = min; ActualMaxValueInternal = max; }
        public double ActualMinValueInternal { get; private set; }
        public double ActualMaxValueInternal { get; private set; }
    }
    public partial class AxisX2D : Axis2D { }
    public partial class AxisY2D : Axis2D { }

    public partial class SeriesPoint : ChartDependencyObject {
        public SeriesPoint() { }
        /// <summary>The series whose Points hold this point.</summary>
        public Series Series { get { return Owner as Series; } }
        public SeriesPoint(object argument, double value) { Argument = argument; Value = value; }
        public object Argument { get; set; }
        public double Value { get; set; }
        public object Tag { get; set; }
    }

    /// <summary>What a legend or tooltip shows for one point: the point and its colour.</summary>
    public class SeriesPointPresentationData {
        public SeriesPointPresentationData(SeriesPoint seriesPoint, Brush pointBrush) { SeriesPoint = seriesPoint; PointBrush = pointBrush; }
        public SeriesPoint SeriesPoint { get; private set; }
        public Brush PointBrush { get; private set; }
    }

    public abstract partial class Series : ChartElement {
        readonly ObservableCollection<SeriesPoint> points = new ObservableCollection<SeriesPoint>();
        protected Series() { points.CollectionChanged += (s, e) => { if(e.NewItems != null) foreach(SeriesPoint point in e.NewItems) point.Owner = this; }; }
        public ObservableCollection<SeriesPoint> Points { get { return points; } }
        /// <summary>
        /// DataSource and the data-member names are only stored here: unlike the library, which
        /// builds a series' points from its data source through these members, the stub creates no
        /// points from them, so a bound series keeps an empty Points collection and adds nothing to
        /// Axis2D.ActualWholeRange.
        /// </summary>
        public object DataSource { get; set; }
        public string ArgumentDataMember { get; set; }
        public string ValueDataMember { get; set; }
        public string ColorDataMember { get; set; }
        public ScaleType ArgumentScaleType { get; set; }
        public SolidColorBrush Brush { get; set; }
        public string DisplayName { get; set; }
        public SeriesLabel Label { get; set; }
    }
    public abstract class Bar2DModel : ChartDependencyObject { }
    public class SimpleBar2DModel : Bar2DModel { }
}

namespace DevExpress.Xpf.Charts.DashboardUtils {
    /// <summary>Settings that dashboards put on chart parts: the grid-spacing factor of an axis.</summary>
    public static class DashboardsAccessor {
        public static readonly DependencyProperty AxisCustomGridSpacingFactorProperty = DependencyProperty.RegisterAttached("AxisCustomGridSpacingFactor", typeof(double), typeof(DashboardsAccessor), new PropertyMetadata(1.0));
        public static double GetAxisCustomGridSpacingFactor(AxisBase axis) { return (double)axis.GetValue(AxisCustomGridSpacingFactorProperty); }
        public static void SetAxisCustomGridSpacingFactor(AxisBase axis, double factor) {
            if(factor <= 0) throw new ArgumentOutOfRangeException("factor");
            axis.SetValue(AxisCustomGridSpacingFactorProperty, factor);
        }
    }
}
