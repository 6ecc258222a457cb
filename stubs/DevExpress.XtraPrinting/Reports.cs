// Stand-in for DevExpress.XtraReports.UI: banded reports whose labels and bar codes are bound to data rows and laid out into printable pages.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.BarCode;

namespace DevExpress.XtraPrinting
{
    /// <summary>A bar code drawn by its generator.</summary>
    internal sealed class BarCodeBrick : Brick
    {
        internal BarCodeGeneratorBase Generator;
        internal string Text;
        internal override void Draw(Graphics g, int page, int pageCount) { Generator?.Draw(g, Text, Rect); }
    }
}

namespace DevExpress.XtraReports.UI
{
    public enum MultiColumnMode { None, UseColumnCount, UseColumnWidth }

    /// <summary>Binds a property of a control to an expression such as "[field]", evaluated for each data row.</summary>
    public partial class ExpressionBinding
    {
        public ExpressionBinding(string eventName, string propertyName, string expression) { EventName = eventName; PropertyName = propertyName; Expression = expression; }
        public string EventName { get; set; }
        public string PropertyName { get; set; }
        public string Expression { get; set; }

        private static readonly Regex Field = new Regex(@"^\s*\[([^\]]+)\]\s*$");

        /// <summary>The value of the expression for the row: a field reference gives the field's value, a quoted string its text.</summary>
        internal object Evaluate(DataRow row)
        {
            // Only a lone [field] reference or a whole single-quoted string is understood here;
            // any other expression, such as one with operators or functions, comes back as its own
            // trimmed text, whereas DevExpress evaluates its full expression language.
            var m = Field.Match(Expression ?? "");
            if (m.Success) return row != null && row.Table.Columns.Contains(m.Groups[1].Value) ? row[m.Groups[1].Value] : null;
            var e = (Expression ?? "").Trim();
            return e.Length >= 2 && e[0] == '\'' && e[e.Length - 1] == '\'' ? e.Substring(1, e.Length - 2) : e;
        }
    }

    public partial class ExpressionBindingCollection : List<ExpressionBinding>
    {
        public new void AddRange(IEnumerable<ExpressionBinding> items) { base.AddRange(items); }
    }

    public partial class StylePriority
    {
        public bool UseFont { get; set; } = true;
        public bool UsePadding { get; set; } = true;
    }

    public partial class XRControlCollection : List<XRControl>
    {
        public new void AddRange(IEnumerable<XRControl> items) { base.AddRange(items); }
    }

    /// <summary>A report element at a place and size (hundredths of an inch), with text bound through ExpressionBindings.</summary>
    [ToolboxItem(false)]
    public partial class XRControl : Component
    {
        public string Name { get; set; } = "";
        public string Text { get; set; } = "";
        public bool Visible { get; set; } = true;
        public Font Font { get; set; }
        public PointFloat LocationFloat { get; set; }
        public SizeF SizeF { get; set; }
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; }
        public ExpressionBindingCollection ExpressionBindings { get; } = new ExpressionBindingCollection();
        public StylePriority StylePriority { get; } = new StylePriority();
        public int Width { get => (int)SizeF.Width; set => SizeF = new SizeF(value, SizeF.Height); }
        public int Height { get => (int)SizeF.Height; set => SizeF = new SizeF(SizeF.Width, value); }

        /// <summary>The text for the row: a "Text" binding's value, else the fixed text.</summary>
        internal string TextFor(DataRow row)
        {
            var b = ExpressionBindings.FirstOrDefault(x => string.Equals(x.PropertyName, "Text", StringComparison.OrdinalIgnoreCase));
            if (b == null) return Text;
            var v = b.Evaluate(row);
            return v == null || v is DBNull ? "" : Convert.ToString(v);
        }

        internal RectangleF Bounds(PointF origin)
        {
            return new RectangleF(origin.X + LocationFloat.X, origin.Y + LocationFloat.Y, SizeF.Width, SizeF.Height);
        }

        /// <summary>The bricks that show this control for the row, placed from the origin.</summary>
        internal virtual IEnumerable<Brick> CreateBricks(DataRow row, PointF origin, Font reportFont)
        {
            yield break;
        }
    }

    public partial class XRLabel : XRControl
    {
        public bool Multiline { get; set; }

        internal override IEnumerable<Brick> CreateBricks(DataRow row, PointF origin, Font reportFont)
        {
            var r = Bounds(origin);
            r = new RectangleF(r.X + Padding.Left, r.Y + Padding.Top, Math.Max(1, r.Width - Padding.Left - Padding.Right), Math.Max(1, r.Height - Padding.Top - Padding.Bottom));
            // The control's TextAlignment is never applied, so the text always sits at the top
            // left of the padded box; in DevExpress a label places its text by its TextAlignment.
            var f = new StringFormat();
            if (!Multiline) f.FormatFlags |= StringFormatFlags.NoWrap;
            yield return new TextBrick { Text = TextFor(row), Font = Font ?? reportFont, Rect = r, Format = f };
        }
    }

    /// <summary>A bar code whose kind is given by Symbology.</summary>
    public partial class XRBarCode : XRControl
    {
        public BarCodeGeneratorBase Symbology { get; set; }
        public bool ShowText { get; set; } = true;
        public bool AutoModule { get; set; }
        public TextAlignment Alignment { get; set; }

        internal override IEnumerable<Brick> CreateBricks(DataRow row, PointF origin, Font reportFont)
        {
            var r = Bounds(origin);
            var text = TextFor(row);
            float textH = ShowText ? (Font ?? reportFont).GetHeight(100f) : 0;
            yield return new BarCodeBrick { Generator = Symbology, Text = text, Rect = new RectangleF(r.X, r.Y, r.Width, Math.Max(1, r.Height - textH)) };
            if (ShowText) yield return new TextBrick { Text = text, Font = Font ?? reportFont, Rect = new RectangleF(r.X, r.Bottom - textH, r.Width, textH), Format = new StringFormat { Alignment = StringAlignment.Center } };
        }
    }

    /// <summary>A horizontal strip of a report holding controls.</summary>
    public abstract partial class Band : XRControl
    {
        public float HeightF { get; set; }
        public XRControlCollection Controls { get; } = new XRControlCollection();
    }

    public partial class MultiColumn
    {
        public int ColumnCount { get; set; } = 1;
        public float ColumnSpacing { get; set; }
        public float ColumnWidth { get; set; }
        public ColumnLayout Layout { get; set; }
        public MultiColumnMode Mode { get; set; }
    }

    /// <summary>Printed once per data row; with MultiColumn the rows fill columns across or down the page.</summary>
    public partial class DetailBand : Band
    {
        public MultiColumn MultiColumn { get; } = new MultiColumn();
    }

    public partial class TopMarginBand : Band { }
    public partial class BottomMarginBand : Band { }

    public partial class BandCollection : List<Band>
    {
        public new void AddRange(IEnumerable<Band> items) { base.AddRange(items); }
    }

    public partial class ComponentStorage : List<IComponent>
    {
        public new void AddRange(IEnumerable<IComponent> items) { base.AddRange(items); }
    }

    /// <summary>A banded report: BeforePrint lets the code set DataSource, then the detail band repeats for each row.</summary>
    public partial class XtraReport : Component, ISupportInitialize
    {
        public XtraReport() { }

        public event PrintEventHandler BeforePrint;

        public BandCollection Bands { get; } = new BandCollection();
        public ComponentStorage ComponentStorage { get; } = new ComponentStorage();
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public bool Landscape { get; set; }
        public string Version { get; set; } = "";
        public object DataSource { get; set; }
        public Font Font { get; set; } = new Font("Times New Roman", 9.75f);
        public PrintingSystemBase PrintingSystem { get; } = new XtraPrinting.PrintingSystem();

        public void BeginInit() { }
        public void EndInit() { }

        private IEnumerable<DataRow> Rows()
        {
            var table = DataSource as DataTable ?? (DataSource as DataView)?.ToTable() ?? (DataSource as DataSet)?.Tables.Cast<DataTable>().FirstOrDefault();
            if (table == null) return new DataRow[] { null };
            return table.Rows.Cast<DataRow>();
        }

        /// <summary>Raises BeforePrint, then lays the detail band out once per row into pages.</summary>
        public void CreateDocument()
        {
            BeforePrint?.Invoke(this, new PrintEventArgs());
            var ps = PrintingSystem;
            ps.PagesList.Clear();
            ps.PaperKind = PaperKind; ps.Landscape = Landscape; ps.Margins = Margins;
            var size = ps.PrintableSize;
            // Only the first DetailBand is laid out; TopMarginBand, BottomMarginBand and any other
            // band in Bands give no bricks here, while DevExpress prints each band of the report
            // in its place on the page.
            var detail = Bands.OfType<DetailBand>().FirstOrDefault();
            var page = new Page();
            ps.PagesList.Add(page);
            if (detail == null) return;
            var mc = detail.MultiColumn;
            float colW = mc.Mode == MultiColumnMode.UseColumnWidth && mc.ColumnWidth > 0 ? mc.ColumnWidth
                : mc.Mode == MultiColumnMode.UseColumnCount && mc.ColumnCount > 1 ? (size.Width - (mc.ColumnCount - 1) * mc.ColumnSpacing) / mc.ColumnCount : size.Width;
            int cols = mc.Mode == MultiColumnMode.None ? 1 : Math.Max(1, (int)((size.Width + mc.ColumnSpacing) / (colW + mc.ColumnSpacing)));
            if (mc.Mode == MultiColumnMode.UseColumnCount) cols = Math.Max(1, mc.ColumnCount);
            int perColumn = Math.Max(1, (int)(size.Height / Math.Max(1f, detail.HeightF)));
            int perPage = cols * perColumn;
            int i = 0;
            foreach (var row in Rows())
            {
                int slot = i % perPage;
                if (i > 0 && slot == 0) { page = new Page(); ps.PagesList.Add(page); }
                int col, line;
                if (mc.Layout == ColumnLayout.AcrossThenDown) { col = slot % cols; line = slot / cols; }
                else { col = slot / perColumn; line = slot % perColumn; }
                var origin = new PointF(col * (colW + mc.ColumnSpacing), line * detail.HeightF);
                foreach (var c in detail.Controls.Where(c => c.Visible))
                    page.Bricks.AddRange(c.CreateBricks(row, origin, Font));
                i++;
            }
        }
    }

    /// <summary>Creates a report's document and previews it.</summary>
    public partial class ReportPrintTool : PrintTool
    {
        private readonly XtraReport report;
        public ReportPrintTool(XtraReport report) : base(report.PrintingSystem) { this.report = report; }
        public new void ShowRibbonPreview() { report.CreateDocument(); base.ShowRibbonPreview(); }
    }
}
