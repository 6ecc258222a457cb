// Stand-in for DevExpress.XtraCharts: a chart control that holds series of points and draws them as bars, areas, lines or pies.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;

namespace DevExpress.XtraCharts
{
    /// <summary>
    /// A chart control keeps series of points, draws them with GDI+, and can write them to XML and
    /// read them back. Adding or removing points or series, or replacing a view, raises Changed
    /// events that pass from the point list to its series, then to the series collection, and end
    /// in Invalidate on the control. OnPaint hands the client area to Draw. If the first visible
    /// series is a pie, Draw paints only that series as slices; otherwise it plots all visible
    /// series on one X axis of arguments and one Y scale. SaveToStream records each view as its
    /// Kind, so Spline or Point series come back from LoadFromStream as Line, and StackedBar comes
    /// back as Bar.
    /// </summary>
    public enum ViewType { Bar, StackedBar, Point, Line, Spline, Area, StackedArea, Pie, Doughnut }

    /// <summary>A chart element that carries a name.</summary>
    public partial class ChartElementNamed
    {
        public string Name { get; set; } = "";
        public override string ToString() { return Name; }
    }

    public partial class Legend : ChartElementNamed
    {
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
    }

    /// <summary>How a series is drawn.</summary>
    public abstract partial class SeriesViewBase : ISupportInitialize
    {
        internal abstract ViewType Kind { get; }
        public void BeginInit() { }
        public void EndInit() { }

        internal static SeriesViewBase Create(ViewType type)
        {
            switch (type)
            {
                // Doughnut maps to a PieSeriesView, StackedArea to an AreaSeriesView, Spline and
                // Point to a LineSeriesView, and StackedBar to a SideBySideBarSeriesView.
                // DevExpress has a separate view class for each of these view types.
                case ViewType.Pie: case ViewType.Doughnut: return new PieSeriesView();
                case ViewType.Area: case ViewType.StackedArea: return new AreaSeriesView();
                case ViewType.Line: case ViewType.Spline: case ViewType.Point: return new LineSeriesView();
                default: return new SideBySideBarSeriesView();
            }
        }
    }

    public partial class SideBySideBarSeriesView : SeriesViewBase { internal override ViewType Kind => ViewType.Bar; }
    public partial class AreaSeriesView : SeriesViewBase { internal override ViewType Kind => ViewType.Area; }
    public partial class LineSeriesView : SeriesViewBase { internal override ViewType Kind => ViewType.Line; }
    public partial class PieSeriesView : SeriesViewBase { internal override ViewType Kind => ViewType.Pie; }

    /// <summary>An argument with its values.</summary>
    public partial class SeriesPoint
    {
        public SeriesPoint() { Values = new double[0]; }
        public SeriesPoint(object argument, params double[] values) { Argument = Convert.ToString(argument, CultureInfo.CurrentCulture); Values = values ?? new double[0]; }
        public SeriesPoint(object argument, object[] values)
        {
            Argument = Convert.ToString(argument, CultureInfo.CurrentCulture);
            Values = (values ?? new object[0]).Select(v => v == null || v is DBNull ? 0d : Convert.ToDouble(v, CultureInfo.CurrentCulture)).ToArray();
        }
        public string Argument { get; set; }
        public double[] Values { get; set; }
        public object Tag { get; set; }
        internal double Value => Values.Length > 0 ? Values[0] : 0d;
    }

    public partial class SeriesPointCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public SeriesPoint this[int index] => (SeriesPoint)List[index];
        public int Add(SeriesPoint point) { return List.Add(point); }
        public void AddRange(SeriesPoint[] points) { foreach (var p in points) List.Add(p); }
        public void Remove(SeriesPoint point) { List.Remove(point); }
        protected override void OnInsertComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>Settings shared by series and the series template.</summary>
    public partial class SeriesBase
    {
        public string LegendName { get; set; } = "";
        public DefaultBoolean LabelsVisibility { get; set; } = DefaultBoolean.Default;
    }

    /// <summary>A named list of points drawn with one view.</summary>
    public partial class Series : SeriesBase, ISupportInitialize
    {
        private SeriesViewBase view = new SideBySideBarSeriesView();
        public Series() { Points = new SeriesPointCollection(); Points.Changed += (s, e) => Changed?.Invoke(this, e); }
        public Series(string name, ViewType viewType) : this() { Name = name; view = SeriesViewBase.Create(viewType); }
        internal event EventHandler Changed;
        public string Name { get; set; } = "";
        public SeriesPointCollection Points { get; private set; }
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
        public SeriesViewBase View { get => view; set { view = value ?? new SideBySideBarSeriesView(); Changed?.Invoke(this, EventArgs.Empty); } }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class SeriesCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public Series this[int index] => (Series)List[index];
        public Series this[string name] { get { foreach (Series s in List) if (s.Name == name) return s; return null; } }
        /// <summary>Adds the series once; adding one that is already there leaves the list as it is.</summary>
        public int Add(Series series) { return List.Contains(series) ? List.IndexOf(series) : List.Add(series); }
        public void AddRange(Series[] series) { foreach (var s in series) Add(s); }
        public void Remove(Series series) { List.Remove(series); }
        public bool Contains(Series series) { return List.Contains(series); }
        protected override void OnInsertComplete(int index, object value) { ((Series)value).Changed += Relay; Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { ((Series)value).Changed -= Relay; Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClear() { foreach (Series s in List) s.Changed -= Relay; }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
        private void Relay(object sender, EventArgs e) { Changed?.Invoke(this, e); }
    }

    public partial class ChartOptionsPrint
    {
        public Printing.PrintSizeMode SizeMode { get; set; }
    }

    /// <summary>Holds series and draws them; bars side by side per argument, areas and lines across arguments, pies as slices.</summary>
    public partial class ChartControl : Control, ISupportInitialize
    {
        private static readonly Color[] Palette =
        {
            Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89), Color.FromArgb(128, 100, 162),
            Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70), Color.FromArgb(44, 77, 117), Color.FromArgb(119, 44, 42)
        };

        public ChartControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true);
            BackColor = Color.White;
            Series = new SeriesCollection();
            Series.Changed += (s, e) => Invalidate();
            Legend = new Legend { Name = "Default Legend" };
            SeriesTemplate = new SeriesBase();
            OptionsPrint = new ChartOptionsPrint();
        }

        public SeriesCollection Series { get; private set; }
        public Legend Legend { get; private set; }
        public SeriesBase SeriesTemplate { get; private set; }
        public ChartOptionsPrint OptionsPrint { get; private set; }
        /// <summary>
        /// Only stored: nothing in this stub reads it, so no points come from a bound source. In
        /// DevExpress the chart builds series points from the data that DataSource gives.
        /// </summary>
        public object DataSource { get; set; }

        /// <summary>The designer's way of giving the series.</summary>
        public Series[] SeriesSerializable
        {
            get { return Series.Cast<Series>().ToArray(); }
            set { Series.Clear(); if (value != null) Series.AddRange(value); }
        }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        /// <summary>Writes the series and their points as XML.</summary>
        public void SaveToStream(Stream stream)
        {
            var doc = new XElement("Chart",
                new XAttribute("LegendVisibility", Legend.Visibility),
                Series.Cast<Series>().Select(s => new XElement("Series",
                    new XAttribute("Name", s.Name), new XAttribute("View", s.View.Kind), new XAttribute("Labels", s.LabelsVisibility),
                    s.Points.Cast<SeriesPoint>().Select(p => new XElement("Point",
                        new XAttribute("Argument", p.Argument ?? ""),
                        new XAttribute("Values", string.Join(";", p.Values.Select(v => v.ToString("R", CultureInfo.InvariantCulture)))))))));
            doc.Save(stream);
            stream.Flush();
        }

        /// <summary>Reads series written by SaveToStream, from the stream's start.</summary>
        public void LoadFromStream(Stream stream)
        {
            if (stream.CanSeek) stream.Position = 0;
            var doc = XElement.Load(stream);
            Series.Clear();
            Legend.Visibility = (DefaultBoolean)Enum.Parse(typeof(DefaultBoolean), (string)doc.Attribute("LegendVisibility") ?? "Default");
            foreach (var xs in doc.Elements("Series"))
            {
                var s = new Series((string)xs.Attribute("Name"), (ViewType)Enum.Parse(typeof(ViewType), (string)xs.Attribute("View")));
                s.LabelsVisibility = (DefaultBoolean)Enum.Parse(typeof(DefaultBoolean), (string)xs.Attribute("Labels"));
                foreach (var xp in xs.Elements("Point"))
                {
                    var vals = ((string)xp.Attribute("Values")).Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries)
                        .Select(v => double.Parse(v, CultureInfo.InvariantCulture)).ToArray();
                    s.Points.Add(new SeriesPoint((string)xp.Attribute("Argument"), vals));
                }
                Series.Add(s);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Draw(e.Graphics, ClientRectangle);
        }

        /// <summary>Draws the chart into the given bounds (used for the screen and for printing).</summary>
        internal void Draw(Graphics g, Rectangle bounds)
        {
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var visible = Series.Cast<Series>().Where(s => s.Visible && s.Points.Count > 0).ToList();
            if (visible.Count == 0) return;
            var area = Rectangle.Inflate(bounds, -8, -8);
            if (Legend.Visibility != DefaultBoolean.False) area = DrawLegend(g, area, visible);
            if (visible[0].View.Kind == ViewType.Pie) DrawPie(g, area, visible[0]);
            else DrawXY(g, area, visible);
        }

        private Rectangle DrawLegend(Graphics g, Rectangle area, List<Series> visible)
        {
            var names = visible[0].View.Kind == ViewType.Pie ? visible[0].Points.Cast<SeriesPoint>().Select(p => p.Argument).ToList() : visible.Select(s => s.Name).ToList();
            int w = names.Count == 0 ? 0 : names.Max(n => TextRenderer.MeasureText(n ?? "", Font).Width) + 20;
            int y = area.Top;
            for (int i = 0; i < names.Count; i++)
            {
                using (var b = new SolidBrush(Palette[i % Palette.Length])) g.FillRectangle(b, area.Right - w, y + 3, 10, 10);
                TextRenderer.DrawText(g, names[i], Font, new Point(area.Right - w + 14, y), ForeColor);
                y += Font.Height + 2;
            }
            return new Rectangle(area.Left, area.Top, Math.Max(10, area.Width - w - 6), area.Height);
        }

        private void DrawPie(Graphics g, Rectangle area, Series s)
        {
            double total = s.Points.Cast<SeriesPoint>().Sum(p => Math.Abs(p.Value));
            if (total <= 0) return;
            int d = Math.Min(area.Width, area.Height);
            var r = new Rectangle(area.Left + (area.Width - d) / 2, area.Top + (area.Height - d) / 2, d, d);
            float start = -90;
            for (int i = 0; i < s.Points.Count; i++)
            {
                float sweep = (float)(Math.Abs(s.Points[i].Value) / total * 360.0);
                using (var b = new SolidBrush(Palette[i % Palette.Length])) g.FillPie(b, r, start, sweep);
                if (s.LabelsVisibility == DefaultBoolean.True)
                {
                    double mid = (start + sweep / 2) * Math.PI / 180;
                    var c = new Point(r.Left + d / 2 + (int)(Math.Cos(mid) * d / 3), r.Top + d / 2 + (int)(Math.Sin(mid) * d / 3));
                    TextRenderer.DrawText(g, s.Points[i].Value.ToString("N2"), Font, c, Color.White);
                }
                start += sweep;
            }
        }

        /// <summary>Arguments in order of first appearance along X; values on a common Y scale from zero.</summary>
        private void DrawXY(Graphics g, Rectangle area, List<Series> visible)
        {
            var args = new List<string>();
            foreach (var s in visible) foreach (SeriesPoint p in s.Points) if (!args.Contains(p.Argument)) args.Add(p.Argument);
            double max = Math.Max(0, visible.SelectMany(s => s.Points.Cast<SeriesPoint>()).Max(p => p.Value));
            double min = Math.Min(0, visible.SelectMany(s => s.Points.Cast<SeriesPoint>()).Min(p => p.Value));
            if (max - min <= 0) max = min + 1;
            int labelH = Font.Height + 4;
            var plot = new Rectangle(area.Left + 50, area.Top + 4, Math.Max(10, area.Width - 54), Math.Max(10, area.Height - labelH - 8));
            Func<double, float> Y = v => (float)(plot.Bottom - (v - min) / (max - min) * plot.Height);
            using (var axis = new Pen(Color.Gray))
            {
                g.DrawLine(axis, plot.Left, plot.Top, plot.Left, plot.Bottom);
                g.DrawLine(axis, plot.Left, Y(0), plot.Right, Y(0));
            }
            TextRenderer.DrawText(g, max.ToString("N0"), Font, new Point(area.Left, plot.Top), ForeColor);
            TextRenderer.DrawText(g, min.ToString("N0"), Font, new Point(area.Left, plot.Bottom - Font.Height), ForeColor);
            float slot = plot.Width / (float)Math.Max(1, args.Count);
            var bars = visible.Where(s => s.View.Kind == ViewType.Bar).ToList();
            for (int si = 0; si < visible.Count; si++)
            {
                var s = visible[si];
                var color = Palette[si % Palette.Length];
                if (s.View.Kind == ViewType.Bar)
                {
                    int bi = bars.IndexOf(s);
                    foreach (SeriesPoint p in s.Points)
                    {
                        int ai = args.IndexOf(p.Argument);
                        // each argument slot is shared by the bar series that have a point there
                        var sharing = bars.Where(b => b.Points.Cast<SeriesPoint>().Any(q => q.Argument == p.Argument)).ToList();
                        int k = sharing.IndexOf(s);
                        float w = slot * 0.8f / Math.Max(1, sharing.Count);
                        float x = plot.Left + ai * slot + slot * 0.1f + k * w;
                        float top = Math.Min(Y(p.Value), Y(0)), h = Math.Abs(Y(p.Value) - Y(0));
                        using (var b = new SolidBrush(color)) g.FillRectangle(b, x, top, Math.Max(1, w - 1), Math.Max(1, h));
                        if (s.LabelsVisibility == DefaultBoolean.True) TextRenderer.DrawText(g, p.Value.ToString("N2"), Font, new Point((int)x, (int)top - Font.Height), ForeColor);
                    }
                }
                else
                {
                    var pts = s.Points.Cast<SeriesPoint>().Select(p => new PointF(plot.Left + args.IndexOf(p.Argument) * slot + slot / 2, Y(p.Value))).ToList();
                    if (s.View.Kind == ViewType.Area && pts.Count > 0)
                    {
                        var poly = new List<PointF> { new PointF(pts[0].X, Y(0)) };
                        poly.AddRange(pts);
                        poly.Add(new PointF(pts[pts.Count - 1].X, Y(0)));
                        using (var b = new SolidBrush(Color.FromArgb(160, color))) g.FillPolygon(b, poly.ToArray());
                    }
                    if (pts.Count > 1) using (var pen = new Pen(color, 2)) g.DrawLines(pen, pts.ToArray());
                    if (s.LabelsVisibility == DefaultBoolean.True)
                        for (int i = 0; i < pts.Count; i++) TextRenderer.DrawText(g, s.Points[i].Value.ToString("N2"), Font, Point.Round(new PointF(pts[i].X, pts[i].Y - Font.Height)), ForeColor);
                }
            }
            for (int i = 0; i < args.Count; i++)
            {
                var r = new Rectangle((int)(plot.Left + i * slot), plot.Bottom + 2, (int)slot, labelH);
                TextRenderer.DrawText(g, args[i], Font, r, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.EndEllipsis);
            }
        }
    }
}

namespace DevExpress.XtraCharts.Printing
{
    public enum PrintSizeMode { None, Stretch, Zoom }
}
