// Stand-in for DevExpress.XtraMap and DevExpress.Map: a map control that keeps its layers and vector items (paths, callouts, pushpins) and draws the vector items on a Mercator view; it loads no map tiles and calls no route service.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.Map
{
    /// <summary>A point in map coordinates.</summary>
    public abstract partial class CoordPoint
    {
        public abstract double GetX();
        public abstract double GetY();
    }

    public partial class CoordPointCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public CoordPoint this[int index] => (CoordPoint)List[index];
        public int Add(CoordPoint point) { return List.Add(point); }
        public void AddRange(CoordPoint[] points) { foreach (var p in points) List.Add(p); }
        public void Remove(CoordPoint point) { List.Remove(point); }
        protected override void OnInsertComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }
}

namespace DevExpress.XtraMap
{
    using DevExpress.Map;

    public enum OpenStreetMapKind { Map, CycleMap, Transport, Hot, SeaMarks, HikingRoutes, CyclingRoutes, PublicTransport, GrayScale }
    public enum BingMapKind { Area, Road, Hybrid }
    public enum TextAlignment { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Near, Far }

    /// <summary>A latitude/longitude point.</summary>
    public partial class GeoPoint : CoordPoint
    {
        public GeoPoint() { }
        public GeoPoint(double latitude, double longitude) { Latitude = latitude; Longitude = longitude; }
        public double Latitude { get; set; }
        public double Longitude { get; set; }
        public override double GetX() { return Longitude; }
        public override double GetY() { return Latitude; }
        public override string ToString() { return Latitude + ", " + Longitude; }
    }

    /// <summary>A point on the control, in pixels.</summary>
    public partial class MapPoint
    {
        public MapPoint() { }
        public MapPoint(double x, double y) { X = x; Y = y; }
        public double X { get; set; }
        public double Y { get; set; }
    }

    // ---- items ----

    /// <summary>A vector item; drawn with Fill and Stroke, described by ToolTipPattern.</summary>
    public abstract partial class MapItem
    {
        internal event EventHandler Changed;
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
        public string ToolTipPattern { get; set; } = "";
        public Color Fill { get; set; } = Color.Empty;
        public Color Stroke { get; set; } = Color.Empty;
        public int StrokeWidth { get; set; } = 1;
        public bool CanMove { get; set; }
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
    }

    public partial class MapPathSegment
    {
        public MapPathSegment() { Points = new CoordPointCollection(); }
        public CoordPointCollection Points { get; private set; }
    }

    public partial class MapPathSegmentCollection : CollectionBase
    {
        public MapPathSegment this[int index] => (MapPathSegment)List[index];
        public int Add(MapPathSegment segment) { return List.Add(segment); }
    }

    /// <summary>A polygon made of segments of points.</summary>
    public partial class MapPath : MapItem
    {
        public MapPath() { Segments = new MapPathSegmentCollection(); }
        public MapPathSegmentCollection Segments { get; private set; }

        /// <summary>The centre of the points' bounding box; Nothing when the path has no points.</summary>
        public GeoPoint GetCenter()
        {
            var pts = AllPoints().ToList();
            if (pts.Count == 0) return null;
            return new GeoPoint((pts.Min(p => p.GetY()) + pts.Max(p => p.GetY())) / 2, (pts.Min(p => p.GetX()) + pts.Max(p => p.GetX())) / 2);
        }

        internal IEnumerable<CoordPoint> AllPoints()
        {
            foreach (MapPathSegment s in Segments) foreach (CoordPoint p in s.Points) yield return p;
        }
    }

    public partial class MapEllipse : MapItem
    {
        public CoordPoint Location { get; set; }
    }

    /// <summary>A text box pointing at a location.</summary>
    public partial class MapCallout : MapItem
    {
        public CoordPoint Location { get; set; }
        public string Text { get; set; } = "";
    }

    /// <summary>A marker with a caption at a location.</summary>
    public partial class MapPushpin : MapItem
    {
        public CoordPoint Location { get; set; }
        public string Text { get; set; } = "";
        public TextAlignment TextAlignment { get; set; }
    }

    public partial class MapItemCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public MapItem this[int index] => (MapItem)List[index];
        public int Add(MapItem item) { return List.Add(item); }
        public void AddRange(MapItem[] items) { foreach (var i in items) List.Add(i); }
        public void Remove(MapItem item) { List.Remove(item); }
        protected override void OnInsertComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>The source of a vector layer's items.</summary>
    public abstract partial class MapDataAdapterBase
    {
        internal event EventHandler Changed;
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
        internal VectorItemsLayer Layer { get; set; }
        /// <summary>The layer this source feeds.</summary>
        public VectorItemsLayer GetLayer() { return Layer; }
        internal abstract IEnumerable<MapItem> GetItems();
    }

    /// <summary>Items held in memory.</summary>
    public partial class MapItemStorage : MapDataAdapterBase
    {
        public MapItemStorage() { Items = new MapItemCollection(); Items.Changed += (s, e) => OnChanged(); }
        public MapItemCollection Items { get; private set; }
        internal override IEnumerable<MapItem> GetItems() { return Items.Cast<MapItem>(); }
    }

    // ---- layers and providers ----

    public abstract partial class LayerBase : Component
    {
        internal event EventHandler Changed;
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
        public string Name { get; set; } = "";
        public bool Visible { get; set; } = true;
        public MapControl Map { get; internal set; }
    }

    public abstract partial class MapDataProviderBase : Component { }

    /// <summary>Names the tile source; the stand-in loads no tiles.</summary>
    public partial class OpenStreetMapDataProvider : MapDataProviderBase
    {
        public OpenStreetMapKind Kind { get; set; }
        public string TileUriTemplate { get; set; } = "";
    }

    public partial class BingMapDataProvider : MapDataProviderBase
    {
        public string BingKey { get; set; } = "";
        public BingMapKind Kind { get; set; }
    }

    /// <summary>A layer of map tiles from its DataProvider.</summary>
    public partial class ImageLayer : LayerBase
    {
        /// <summary>
        /// DataProvider is only kept here. The control paints no tiles for an ImageLayer, so only
        /// BackColor shows under the vector items, whereas DevExpress downloads and draws tiles
        /// from the provider.
        /// </summary>
        public MapDataProviderBase DataProvider { get; set; }
    }

    /// <summary>A layer of vector items from its Data source.</summary>
    public partial class VectorItemsLayer : LayerBase
    {
        private MapDataAdapterBase data;
        public int ItemImageIndex { get; set; } = -1;
        public MapDataAdapterBase Data
        {
            get => data;
            set
            {
                if (data != null) { data.Changed -= DataChanged; data.Layer = null; }
                data = value;
                if (data != null) { data.Layer = this; data.Changed += DataChanged; }
                OnChanged();
            }
        }
        private void DataChanged(object sender, EventArgs e) { OnChanged(); }
    }

    public partial class RouteWaypoint
    {
        public RouteWaypoint(string description, string address) { Description = description; Address = address; }
        public string Description { get; private set; }
        public string Address { get; private set; }
    }

    public partial class SearchBoundingBox
    {
        public double NorthLatitude { get; set; }
        public double WestLongitude { get; set; }
        public double SouthLatitude { get; set; }
        public double EastLongitude { get; set; }
    }

    public partial class BingRouteLeg
    {
        public GeoPoint EndPoint { get; set; }
    }

    public partial class BingRouteResult
    {
        public SearchBoundingBox BoundingBox { get; set; }
        public List<BingRouteLeg> Legs { get; } = new List<BingRouteLeg>();
        public double Distance { get; set; }
        public TimeSpan Time { get; set; }
        public TimeSpan TrafficTime { get; set; }
    }

    public partial class RouteCalculationResult
    {
        public RouteCalculationResult(List<BingRouteResult> results) { RouteResults = results; }
        /// <summary>The routes found; Nothing when no route service answered.</summary>
        public List<BingRouteResult> RouteResults { get; private set; }
    }

    public partial class BingRouteCalculatedEventArgs : EventArgs
    {
        public BingRouteCalculatedEventArgs(RouteCalculationResult result) { CalculationResult = result; }
        public RouteCalculationResult CalculationResult { get; private set; }
    }

    public delegate void BingRouteCalculatedEventHandler(object sender, BingRouteCalculatedEventArgs e);

    public abstract partial class InformationDataProviderBase : MapDataProviderBase { }

    /// <summary>Asks a route service for a route; no such service is reachable from here, so each request is answered as unavailable.</summary>
    public partial class BingRouteDataProvider : InformationDataProviderBase
    {
        public string BingKey { get; set; } = "";
        public event BingRouteCalculatedEventHandler RouteCalculated;
        /// <summary>
        /// CalculateRoute raises RouteCalculated at once, before it returns, with RouteResults
        /// null, and it ignores the waypoints and BingKey. The DevExpress provider sends the
        /// waypoints to the Bing Maps route service and raises the event when the answer arrives,
        /// so handlers here must cope with null results.
        /// </summary>
        public void CalculateRoute(List<RouteWaypoint> waypoints)
        {
            RouteCalculated?.Invoke(this, new BingRouteCalculatedEventArgs(new RouteCalculationResult(null)));
        }
    }

    /// <summary>A layer showing what an information provider (e.g. a route) returns.</summary>
    public partial class InformationLayer : LayerBase
    {
        /// <summary>
        /// Nothing on an InformationLayer is painted here, since VectorItemsLayer is the only layer
        /// kind whose items are drawn, while DevExpress draws what the information provider
        /// returns, such as a calculated route.
        /// </summary>
        public InformationDataProviderBase DataProvider { get; set; }
    }

    public partial class LayerCollection : CollectionBase
    {
        private readonly MapControl map;
        internal LayerCollection(MapControl map) { this.map = map; }
        public LayerBase this[int index] => (LayerBase)List[index];
        public int Add(LayerBase layer) { return List.Add(layer); }
        public void AddRange(LayerBase[] layers) { foreach (var l in layers) List.Add(l); }
        public void Remove(LayerBase layer) { List.Remove(layer); }
        public bool Contains(LayerBase layer) { return List.Contains(layer); }
        protected override void OnInsertComplete(int index, object value) { var l = (LayerBase)value; l.Map = map; l.Changed += map.LayerChanged; map.Invalidate(); }
        protected override void OnRemoveComplete(int index, object value) { var l = (LayerBase)value; l.Map = null; l.Changed -= map.LayerChanged; map.Invalidate(); }
        protected override void OnClear() { foreach (LayerBase l in List) { l.Map = null; l.Changed -= map.LayerChanged; } }
        protected override void OnClearComplete() { map.Invalidate(); }
    }

    // ---- control ----

    public partial class MapEditorPanelOptions
    {
        public bool ShowAddEllipseButton { get; set; } = true;
        public bool ShowAddDotButton { get; set; } = true;
        public bool ShowAddLineButton { get; set; } = true;
        public bool ShowAddPolylineButton { get; set; } = true;
        public bool ShowAddPushpinButton { get; set; } = true;
        public bool ShowAddRectangleButton { get; set; } = true;
    }

    public partial class MapEditor
    {
        public MapEditorPanelOptions PanelOptions { get; } = new MapEditorPanelOptions();
        /// <summary>
        /// ShowEditorPanel and the panel options are only stored, and no editor panel ever appears,
        /// unlike DevExpress, which shows its editor panel on the map while ShowEditorPanel is
        /// true.
        /// </summary>
        public bool ShowEditorPanel { get; set; }
    }

    public partial class NavigationPanelOptions
    {
        /// <summary>
        /// No navigation panel is drawn whatever Visible holds, whereas DevExpress shows its
        /// navigation panel on the map while this is true.
        /// </summary>
        public bool Visible { get; set; } = true;
    }

    /// <summary>What lies under a point of the control.</summary>
    public partial class MapHitInfo
    {
        internal MapHitInfo(MapPoint point, MapItem item) { HitPoint = point; HitItem = item; }
        public MapPoint HitPoint { get; private set; }
        public MapItem HitItem { get; private set; }
        public bool InMapPath => HitItem is MapPath;
        public MapPath MapPath => HitItem as MapPath;
    }

    public partial class DrawMapItemEventArgs : EventArgs
    {
        public DrawMapItemEventArgs(MapItem item) { Item = item; }
        public MapItem Item { get; private set; }
    }

    public partial class MapItemClickEventArgs : EventArgs
    {
        public MapItemClickEventArgs(MapItem item, MouseEventArgs mouseArgs) { Item = item; MouseArgs = mouseArgs; }
        public MapItem Item { get; private set; }
        public MouseEventArgs MouseArgs { get; private set; }
    }

    public delegate void DrawMapItemEventHandler(object sender, DrawMapItemEventArgs e);
    public delegate void MapItemClickEventHandler(object sender, MapItemClickEventArgs e);

    /// <summary>Keeps layers and draws their vector items in a Web-Mercator view around CenterPoint at ZoomLevel.</summary>
    public partial class MapControl : Control, ISupportInitialize
    {
        private const int TileSize = 256;
        private double zoom = 1;
        private CoordPoint center = new GeoPoint(0, 0);
        private Point dragFrom;
        private bool dragging;

        public MapControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true);
            BackColor = Color.FromArgb(229, 227, 223);
            Layers = new LayerCollection(this);
        }

        public event DrawMapItemEventHandler DrawMapItem;
        public event MapItemClickEventHandler MapItemDoubleClick;

        public LayerCollection Layers { get; private set; }
        public MapEditor MapEditor { get; } = new MapEditor();
        public NavigationPanelOptions NavigationPanelOptions { get; } = new NavigationPanelOptions();
        /// <summary>
        /// BorderStyle is only stored and has no effect on painting here, unlike the DevExpress
        /// control, which draws the chosen border.
        /// </summary>
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        private const double MinZoomLevel = 1, MaxZoomLevel = 20;

        public double ZoomLevel { get => zoom; set { zoom = Math.Max(MinZoomLevel, Math.Min(MaxZoomLevel, value)); Invalidate(); } }
        public CoordPoint CenterPoint { get => center; set { center = value ?? new GeoPoint(0, 0); Invalidate(); } }

        internal void LayerChanged(object sender, EventArgs e) { Invalidate(); }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        // Web-Mercator world pixel coordinates at the current zoom
        private double Scale => TileSize * Math.Pow(2, zoom);

        private PointF World(CoordPoint p)
        {
            double lat = Math.Max(-85.05112878, Math.Min(85.05112878, p.GetY()));
            double x = (p.GetX() + 180.0) / 360.0 * Scale;
            double s = Math.Sin(lat * Math.PI / 180.0);
            double y = (0.5 - Math.Log((1 + s) / (1 - s)) / (4 * Math.PI)) * Scale;
            return new PointF((float)x, (float)y);
        }

        private GeoPoint FromWorld(double x, double y)
        {
            double lng = x / Scale * 360.0 - 180.0;
            double n = Math.PI - 2.0 * Math.PI * y / Scale;
            double lat = 180.0 / Math.PI * Math.Atan(Math.Sinh(n));
            return new GeoPoint(lat, lng);
        }

        /// <summary>Where a map point shows on the control.</summary>
        public MapPoint CoordPointToScreenPoint(CoordPoint point)
        {
            var c = World(center);
            var w = World(point);
            return new MapPoint(w.X - c.X + Width / 2.0, w.Y - c.Y + Height / 2.0);
        }

        /// <summary>Centres the two corners and picks the largest zoom that shows them with the given margin factor.</summary>
        public void ZoomToRegion(CoordPoint topLeft, CoordPoint bottomRight, double margin)
        {
            center = new GeoPoint((topLeft.GetY() + bottomRight.GetY()) / 2, (topLeft.GetX() + bottomRight.GetX()) / 2);
            for (double z = MaxZoomLevel; z >= MinZoomLevel; z -= 1)
            {
                zoom = z;
                var a = World(topLeft); var b = World(bottomRight);
                if (Math.Abs(b.X - a.X) * (1 + margin) <= Width && Math.Abs(b.Y - a.Y) * (1 + margin) <= Height) break;
            }
            Invalidate();
        }

        public MapHitInfo CalcHitInfo(Point point) { return CalcHitInfo(new MapPoint(point.X, point.Y)); }

        /// <summary>The topmost item under the point: callouts and pushpins by their box, paths by their outline's interior.</summary>
        public MapHitInfo CalcHitInfo(MapPoint point)
        {
            var pt = new PointF((float)point.X, (float)point.Y);
            foreach (var item in VisibleItems().Reverse())
            {
                if (item is MapPath path)
                {
                    foreach (MapPathSegment s in path.Segments)
                    {
                        var pts = s.Points.Cast<CoordPoint>().Select(p => ToScreen(p)).ToArray();
                        if (pts.Length < 3) continue;
                        using (var gp = new GraphicsPath()) { gp.AddPolygon(pts); if (gp.IsVisible(pt)) return new MapHitInfo(point, item); }
                    }
                }
                else if (LabelBounds(item).Contains(Point.Round(pt))) return new MapHitInfo(point, item);
            }
            return new MapHitInfo(point, null);
        }

        private PointF ToScreen(CoordPoint p) { var m = CoordPointToScreenPoint(p); return new PointF((float)m.X, (float)m.Y); }

        private IEnumerable<MapItem> VisibleItems()
        {
            foreach (LayerBase l in Layers)
                if (l.Visible && l is VectorItemsLayer v && v.Data != null)
                    foreach (var i in v.Data.GetItems()) if (i.Visible) yield return i;
        }

        private Rectangle LabelBounds(MapItem item)
        {
            // A MapEllipse gets the same box as a callout with empty text, so it is hit-tested and
            // drawn as a small empty rectangle above its Location, rather than as an ellipse of a
            // set size as in DevExpress.
            CoordPoint loc = (item as MapCallout)?.Location ?? (item as MapPushpin)?.Location ?? (item as MapEllipse)?.Location;
            if (loc == null) return Rectangle.Empty;
            string text = (item as MapCallout)?.Text ?? (item as MapPushpin)?.Text ?? "";
            var size = TextRenderer.MeasureText(text, Font);
            var p = Point.Round(ToScreen(loc));
            return new Rectangle(p.X - 6, p.Y - size.Height - 10, size.Width + 12, size.Height + 10);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            foreach (var item in VisibleItems())
            {
                DrawMapItem?.Invoke(this, new DrawMapItemEventArgs(item));
                if (item is MapPath path)
                {
                    foreach (MapPathSegment s in path.Segments)
                    {
                        var pts = s.Points.Cast<CoordPoint>().Select(p => ToScreen(p)).ToArray();
                        if (pts.Length < 2) continue;
                        if (pts.Length > 2 && !path.Fill.IsEmpty) using (var b = new SolidBrush(path.Fill)) g.FillPolygon(b, pts);
                        using (var pen = new Pen(path.Stroke.IsEmpty ? Color.DimGray : path.Stroke, Math.Max(1, path.StrokeWidth))) g.DrawPolygon(pen, pts);
                    }
                }
                else
                {
                    var r = LabelBounds(item);
                    if (r.IsEmpty) continue;
                    var anchor = new Point(r.Left + 6, r.Bottom + 8);
                    using (var b = new SolidBrush(item.Fill.IsEmpty ? Color.White : item.Fill)) g.FillRectangle(b, r);
                    using (var pen = new Pen(item.Stroke.IsEmpty ? Color.Gray : item.Stroke)) { g.DrawRectangle(pen, r); g.DrawLine(pen, anchor, new Point(r.Left + 6, r.Bottom)); }
                    if (item is MapPushpin) using (var b = new SolidBrush(Color.Red)) g.FillEllipse(b, anchor.X - 4, anchor.Y - 4, 8, 8);
                    TextRenderer.DrawText(g, (item as MapCallout)?.Text ?? (item as MapPushpin)?.Text ?? "", Font, new Point(r.Left + 6, r.Top + 5), Color.Black);
                }
            }
        }

        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); dragging = true; dragFrom = e.Location; }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!dragging || e.Button != MouseButtons.Left) return;
            var c = World(center);
            center = FromWorld(c.X - (e.X - dragFrom.X), c.Y - (e.Y - dragFrom.Y));
            dragFrom = e.Location;
            Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); dragging = false; }
        protected override void OnMouseWheel(MouseEventArgs e) { base.OnMouseWheel(e); ZoomLevel += e.Delta > 0 ? 1 : -1; }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            var hit = CalcHitInfo(e.Location);
            if (hit.HitItem != null) MapItemDoubleClick?.Invoke(this, new MapItemClickEventArgs(hit.HitItem, e));
        }
    }
}

namespace DevExpress.XtraMap
{
    /// <summary>A polygon item; the form that declares one adds no points to it.</summary>
    public partial class MapPolygon : MapItem { }
}
