// Stand-in for the chart's per-point draw event that fragment 051 handles (written from its callers): the point, its series and the label to draw.
namespace DevExpress.Xpf.Charts {
    public partial class CustomDrawSeriesPointEventArgs : Native.IInteractiveElement {
        public DrawOptions DrawOptions { get; } = new DrawOptions();
        bool Native.IInteractiveElement.IsSelected { get; set; }
        public CustomDrawSeriesPointEventArgs() { }
        public CustomDrawSeriesPointEventArgs(Series series, SeriesPoint seriesPoint, string labelText) { Series = series; SeriesPoint = seriesPoint; LabelText = labelText; }
        public Series Series { get; private set; }
        public SeriesPoint SeriesPoint { get; private set; }
        public string LabelText { get; set; }
        /// <summary>The texts of the point's labels (two for a range point); a handler may replace them.</summary>
        public string[] LabelsTexts { get; set; } = new string[] { string.Empty };
    }
    public partial class SeriesPoint {
        /// <summary>The argument read as a number (NaN when it is not one).</summary>
        public double NumericalArgument {
            get {
                if(Argument is global::System.IConvertible && !(Argument is string) && !(Argument is global::System.DateTime))
                    return global::System.Convert.ToDouble(Argument, global::System.Globalization.CultureInfo.InvariantCulture);
                double d;
                return double.TryParse(Argument as string, global::System.Globalization.NumberStyles.Float, global::System.Globalization.CultureInfo.InvariantCulture, out d) ? d : double.NaN;
            }
        }
        /// <summary>The argument read as a date (MinValue when it is not one).</summary>
        public global::System.DateTime DateTimeArgument {
            get {
                if(Argument is global::System.DateTime) return (global::System.DateTime)Argument;
                global::System.DateTime d;
                return global::System.DateTime.TryParse(Argument as string, global::System.Globalization.CultureInfo.InvariantCulture, global::System.Globalization.DateTimeStyles.None, out d) ? d : global::System.DateTime.MinValue;
            }
        }
    }
}

// The grouping properties of a grid column that fragment 015's column styles set (written from those callers).
namespace DevExpress.Xpf.Grid {
	public partial class GridColumn {
		public static readonly global::System.Windows.DependencyProperty ActualAllowGroupingProperty = global::System.Windows.DependencyProperty.Register("ActualAllowGrouping", typeof(bool), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty ActualGroupValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty AllowGroupingProperty = global::System.Windows.DependencyProperty.Register("AllowGrouping", typeof(object), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty GroupIndexProperty = global::System.Windows.DependencyProperty.Register("GroupIndex", typeof(int), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty GroupIntervalProperty = global::System.Windows.DependencyProperty.Register("GroupInterval", typeof(object), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty GroupLevelProperty = global::System.Windows.DependencyProperty.Register("GroupLevel", typeof(int), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty GroupValueTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty GroupValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty IsGroupedProperty = global::System.Windows.DependencyProperty.Register("IsGrouped", typeof(bool), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty MergeWithPreviousGroupProperty = global::System.Windows.DependencyProperty.Register("MergeWithPreviousGroup", typeof(bool), typeof(GridColumn));
		public static readonly global::System.Windows.DependencyProperty ShowGroupedColumnProperty = global::System.Windows.DependencyProperty.Register("ShowGroupedColumn", typeof(object), typeof(GridColumn));
	}
}

// The series draw event, draw options, zoom ranges and selection flag that fragment 051's chart handlers use (written from those callers).
namespace DevExpress.Xpf.Charts {
    /// <summary>The colour a series or point is drawn in; a handler may change it.</summary>
    public class DrawOptions {
        public global::System.Windows.Media.Color Color { get; set; }
    }
    public partial class CustomDrawSeriesEventArgs : Native.IInteractiveElement {
        public CustomDrawSeriesEventArgs() { }
        public CustomDrawSeriesEventArgs(Series series) { Series = series; }
        public Series Series { get; private set; }
        public DrawOptions DrawOptions { get; } = new DrawOptions();
        bool Native.IInteractiveElement.IsSelected { get; set; }
    }
    public partial class XYDiagram2DZoomEventArgs {
        /// <summary>The ranges the axes showed before the zoom.</summary>
        public Range OldXRange { get; set; }
        public Range OldYRange { get; set; }
    }
    public partial class Range {
        public void SetMinMaxValues(object minValue, object maxValue) { MinValue = minValue; MaxValue = maxValue; }
    }
}
namespace DevExpress.Xpf.Charts.Native {
    /// <summary>An element drawn as selected or not.</summary>
    public interface IInteractiveElement {
        bool IsSelected { get; set; }
    }
}
