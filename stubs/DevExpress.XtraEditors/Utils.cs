// Stand-in for DevExpress.Utils (appearance, text and format options, tooltips, enums), DevExpress.Data and DevExpress.LookAndFeel.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum Locations { Default, Top, Bottom, Left, Right }
    public enum AnchorAlignment { Default, Left, Right, Top, Bottom }
    public enum ToolTipAnchor { Default, Cursor, Object }
    public enum ToolTipIconType { None, Application, Asterisk, Error, Exclamation, Hand, Information, Question, Warning, WindLogo }
    public enum ToolTipType { Default, Standard, SuperTip, Flyout }
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }
    public enum GroupElementLocation { Default, BeforeText, AfterText }
    public enum GroupStyle { Default, Standard, Title, Card, Light, Inherited }
    public enum ContextAnimationType { Default, None, OpacityAnimation, OutAnimation, SequenceAnimation }
    public enum ContextItemPanel { Default, Center, Top, Bottom, Left, Right, Far, Near }
    public enum ContextItemPosition { Default, Near, Center, Far, Left, Right }
    public enum ContextItemVisibility { Auto, Visible, Hidden }

    /// <summary>Which appearance settings are in force.</summary>
    public partial class AppearanceOptions
    {
        public bool UseBackColor { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseFont { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseImage { get; set; }
        public bool UseTextOptions { get; set; }
    }

    /// <summary>How text is placed: alignments, wrapping, trimming.</summary>
    public partial class TextOptions
    {
        public HorzAlignment HAlignment { get; set; }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
        public Trimming Trimming { get; set; }

        /// <summary>The text format flags these options stand for.</summary>
        public TextFormatFlags ToFormatFlags()
        {
            TextFormatFlags f = TextFormatFlags.Default;
            switch (HAlignment)
            {
                case HorzAlignment.Center: f |= TextFormatFlags.HorizontalCenter; break;
                case HorzAlignment.Far: f |= TextFormatFlags.Right; break;
                default: f |= TextFormatFlags.Left; break;
            }
            switch (VAlignment)
            {
                case VertAlignment.Top: f |= TextFormatFlags.Top; break;
                case VertAlignment.Bottom: f |= TextFormatFlags.Bottom; break;
                default: f |= TextFormatFlags.VerticalCenter; break;
            }
            if (WordWrap == WordWrap.Wrap) f |= TextFormatFlags.WordBreak;
            if (Trimming == Trimming.EllipsisCharacter || Trimming == Trimming.EllipsisWord) f |= TextFormatFlags.EndEllipsis;
            if (Trimming == Trimming.EllipsisPath) f |= TextFormatFlags.PathEllipsis;
            return f;
        }
    }

    /// <summary>Colours, font and text options of a control or of a part of it.</summary>
    public partial class AppearanceObject
    {
        private Color backColor = Color.Empty, backColor2 = Color.Empty, foreColor = Color.Empty, borderColor = Color.Empty;
        private Font font;
        private Image image;

        public AppearanceObject() { Options = new AppearanceOptions(); TextOptions = new TextOptions(); }

        public event EventHandler Changed;
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        public Color BackColor { get => backColor; set { backColor = value; Options.UseBackColor = true; OnChanged(); } }
        public Color BackColor2 { get => backColor2; set { backColor2 = value; OnChanged(); } }
        public Color ForeColor { get => foreColor; set { foreColor = value; Options.UseForeColor = true; OnChanged(); } }
        public Color BorderColor { get => borderColor; set { borderColor = value; Options.UseBorderColor = true; OnChanged(); } }
        public Font Font { get => font; set { font = value; Options.UseFont = value != null; OnChanged(); } }
        public Image Image { get => image; set { image = value; Options.UseImage = value != null; OnChanged(); } }
        public FontStyle FontStyleDelta { get; set; }
        public AppearanceOptions Options { get; private set; }
        public TextOptions TextOptions { get; private set; }

        public void Assign(AppearanceObject source)
        {
            if (source == null) return;
            backColor = source.backColor; backColor2 = source.backColor2; foreColor = source.foreColor;
            borderColor = source.borderColor; font = source.font; image = source.image;
            Options.UseBackColor = source.Options.UseBackColor; Options.UseForeColor = source.Options.UseForeColor;
            Options.UseFont = source.Options.UseFont; Options.UseBorderColor = source.Options.UseBorderColor;
            Options.UseImage = source.Options.UseImage; Options.UseTextOptions = source.Options.UseTextOptions;
            TextOptions.HAlignment = source.TextOptions.HAlignment; TextOptions.VAlignment = source.TextOptions.VAlignment;
            TextOptions.WordWrap = source.TextOptions.WordWrap; TextOptions.Trimming = source.TextOptions.Trimming;
            OnChanged();
        }

        public void Reset()
        {
            backColor = backColor2 = foreColor = borderColor = Color.Empty; font = null; image = null;
            Options = new AppearanceOptions(); TextOptions = new TextOptions(); OnChanged();
        }

        /// <summary>The font in force: this appearance's own, else the given one.</summary>
        public Font GetFont(Font fallback) { return font ?? fallback; }

        public void DrawString(GraphicsCache cache, string text, Rectangle bounds)
        {
            TextRenderer.DrawText(cache.Graphics, text, GetFont(Control.DefaultFont), bounds,
                foreColor.IsEmpty ? SystemColors.ControlText : foreColor, TextOptions.ToFormatFlags());
        }

        public void FillRectangle(GraphicsCache cache, Rectangle bounds)
        {
            if (backColor.IsEmpty) return;
            using (var b = new SolidBrush(backColor)) cache.Graphics.FillRectangle(b, bounds);
        }
    }

    public partial class SerializableAppearanceObject : AppearanceObject { }

    /// <summary>Appearances of an element in its normal, hovered, pressed and disabled states.</summary>
    public partial class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
        public AppearanceObject Selected { get; } = new AppearanceObject();
        public AppearanceObject Focused { get; } = new AppearanceObject();
    }

    /// <summary>Wraps a Graphics for the drawing calls of custom-draw handlers.</summary>
    public partial class GraphicsCache : IDisposable
    {
        public GraphicsCache(Graphics g) { Graphics = g; }
        public GraphicsCache(PaintEventArgs e) { Graphics = e.Graphics; }
        public Graphics Graphics { get; private set; }
        public void FillRectangle(Brush brush, Rectangle r) { Graphics.FillRectangle(brush, r); }
        public void FillRectangle(Color color, Rectangle r) { using (var b = new SolidBrush(color)) Graphics.FillRectangle(b, r); }
        public void DrawRectangle(Pen pen, Rectangle r) { Graphics.DrawRectangle(pen, r); }
        public void DrawString(string s, Font font, Brush brush, Rectangle r, StringFormat sf) { Graphics.DrawString(s, font, brush, r, sf); }
        /// <summary>
        /// Dispose does nothing in this stub: it caches no pens, brushes or fonts, and the wrapped
        /// Graphics stays open and stays with whoever passed it in. The DevExpress class releases
        /// the drawing objects it has cached.
        /// </summary>
        public void Dispose() { }
    }

    /// <summary>How a value is formatted for display.</summary>
    public partial class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
        public IFormatProvider Format { get; set; }

        public string GetDisplayText(object value)
        {
            if (value == null || value is DBNull) return "";
            if (string.IsNullOrEmpty(FormatString) || FormatType == FormatType.None) return Convert.ToString(value, CultureInfo.CurrentCulture);
            if (value is IFormattable f)
            {
                string fs = FormatString;
                if (fs.Contains("{")) return string.Format(Format ?? CultureInfo.CurrentCulture, fs, value);
                return f.ToString(fs, Format ?? CultureInfo.CurrentCulture);
            }
            if (FormatString.Contains("{")) return string.Format(FormatString, value);
            return Convert.ToString(value, CultureInfo.CurrentCulture);
        }
        public void Assign(FormatInfo info) { if (info == null) return; FormatType = info.FormatType; FormatString = info.FormatString; Format = info.Format; }
    }

    /// <summary>A key combination shown beside a menu item.</summary>
    public partial class KeyShortcut
    {
        public KeyShortcut() { }
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; set; }
        public static readonly KeyShortcut Empty = new KeyShortcut(Keys.None);
        public override string ToString() { return Key == Keys.None ? "" : new KeysConverter().ConvertToString(Key); }
    }

    public partial struct PointFloat
    {
        public PointFloat(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }
    }

    // ---- tooltips ----

    public partial class ToolTipItem
    {
        public string Text { get; set; } = "";
        public Image Image { get; set; }
        public bool AllowHtmlText { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public ImageOptionsBase ImageOptions { get; } = new ImageOptionsBase();
        public int LeftIndent { get; set; }
        public ToolTipIconType Icon { get; set; }
    }
    public partial class ToolTipTitleItem : ToolTipItem { }
    public partial class ToolTipSeparatorItem : ToolTipItem { }

    public partial class ToolTipItemCollection : List<ToolTipItem>
    {
        public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; Add(i); return i; }
    }

    /// <summary>A tooltip of several items (title, text, separator).</summary>
    public partial class SuperToolTip
    {
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();
        public DefaultBoolean AllowHtmlText { get; set; }
        public int MaxWidth { get; set; }
        public void Setup(SuperToolTipSetupArgs info)
        {
            Items.Clear();
            if (info == null) return;
            if (!string.IsNullOrEmpty(info.Title.Text)) Items.Add(new ToolTipTitleItem { Text = info.Title.Text, Image = info.Title.Image });
            if (!string.IsNullOrEmpty(info.Contents.Text)) Items.Add(new ToolTipItem { Text = info.Contents.Text, Image = info.Contents.Image });
            if (info.ShowFooterSeparator) Items.Add(new ToolTipSeparatorItem());
            if (!string.IsNullOrEmpty(info.Footer.Text)) Items.Add(new ToolTipTitleItem { Text = info.Footer.Text, Image = info.Footer.Image });
        }
        /// <summary>The tooltip's items as plain text, one per line.</summary>
        public override string ToString()
        {
            var parts = new List<string>();
            foreach (var i in Items) if (!(i is ToolTipSeparatorItem) && !string.IsNullOrEmpty(i.Text)) parts.Add(i.Text);
            return string.Join(Environment.NewLine, parts);
        }
    }

    public partial class SuperToolTipSetupArgs
    {
        public ToolTipItem Title { get; } = new ToolTipTitleItem();
        public ToolTipItem Contents { get; } = new ToolTipItem();
        public ToolTipItem Footer { get; } = new ToolTipTitleItem();
        public bool ShowFooterSeparator { get; set; }
        public bool AllowHtmlText { get; set; }
    }

    public partial class ToolTipControlInfo
    {
        public ToolTipControlInfo() { }
        public ToolTipControlInfo(object obj, string text) { Object = obj; Text = text; }
        public ToolTipControlInfo(object obj, string text, string title) { Object = obj; Text = text; Title = title; }
        public object Object { get; set; }
        public string Text { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipType ToolTipType { get; set; }
    }

    public partial class ToolTipControllerGetActiveObjectInfoEventArgs : EventArgs
    {
        public ToolTipControllerGetActiveObjectInfoEventArgs(Control control, object selectedObject, Point controlMousePosition)
        { SelectedControl = control; SelectedObject = selectedObject; ControlMousePosition = controlMousePosition; }
        public Control SelectedControl { get; private set; }
        public object SelectedObject { get; set; }
        public Point ControlMousePosition { get; private set; }
        public ToolTipControlInfo Info { get; set; }
    }
    public delegate void ToolTipControllerGetActiveObjectInfoEventHandler(object sender, ToolTipControllerGetActiveObjectInfoEventArgs e);

    /// <summary>Shows tooltips for the controls it serves, through a WinForms ToolTip.</summary>
    public partial class ToolTipController : Component
    {
        private readonly ToolTip tip = new ToolTip();
        public ToolTipController() { }
        public ToolTipController(IContainer container) { container?.Add(this); }
        public event ToolTipControllerGetActiveObjectInfoEventHandler GetActiveObjectInfo;
        public bool AllowHtmlText { get; set; }
        public ToolTipType ToolTipType { get; set; }
        public bool Rounded { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();

        public void SetToolTip(Control control, string text) { tip.SetToolTip(control, text); }

        /// <summary>Asks the handlers which object sits under the mouse in the control and shows its tooltip.</summary>
        public void RaiseGetActiveObjectInfo(Control control, Point mouse)
        {
            var e = new ToolTipControllerGetActiveObjectInfoEventArgs(control, null, mouse);
            GetActiveObjectInfo?.Invoke(this, e);
            // The tooltip is always shown as a plain WinForms ToolTip. A SuperTip is flattened
            // into its item texts, one per line. ToolTipType, Rounded, AllowHtmlText and
            // Appearance have no effect on what is drawn. The DevExpress controller draws its own
            // styled and super tooltips. If no handler sets Info, the control's previous tip text
            // stays in place.
            if (e.Info != null) tip.SetToolTip(control, e.Info.SuperTip?.ToString() ?? e.Info.Text);
        }

        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }

    // ---- images ----

    /// <summary>The image of an element and where it sits beside the text.</summary>
    public partial class ImageOptionsBase
    {
        public Image Image { get; set; }
        public object Images { get; set; }
        public int ImageIndex { get; set; } = -1;
        public Svg.SvgImage SvgImage { get; set; }
        public Image LargeImage { get; set; }
        public DxImageUri ImageUri { get; } = new DxImageUri();
        public bool AllowGlyphSkinning { get; set; }
    }

    public partial class DxImageUri
    {
        public string Uri { get; set; } = "";
        public override string ToString() { return Uri; }
    }

    /// <summary>Mouse arguments that a handler may mark as handled.</summary>
    public partial class DXMouseEventArgs : MouseEventArgs
    {
        public DXMouseEventArgs(MouseButtons buttons, int clicks, int x, int y, int delta) : base(buttons, clicks, x, y, delta) { }
        public bool Handled { get; set; }
        public static DXMouseEventArgs GetMouseArgs(EventArgs e)
        {
            if (e is DXMouseEventArgs d) return d;
            if (e is MouseEventArgs m) return new DXMouseEventArgs(m.Button, m.Clicks, m.X, m.Y, m.Delta);
            var p = Control.MousePosition;
            return new DXMouseEventArgs(Control.MouseButtons, 1, p.X, p.Y, 0);
        }
    }

    // ---- context buttons (item overlays) ----

    public partial class ContextItem
    {
        public string Name { get; set; }
        public object Tag { get; set; }
        public ContextItemVisibility Visibility { get; set; }
        public ContextItemPosition Position { get; set; }
        public ContextAnimationType AnimationType { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public AnchorAlignment AnchorAlignment { get; set; }
        public Point AnchorOffset { get; set; }
        public Guid AnchorElementId { get; set; }
        public Guid Id { get; set; } = Guid.NewGuid();
        public AnchorAlignment Alignment { get; set; }
        public ContextItemPanel Panel { get; set; }
    }

    public partial class ContextButtonAlignmentOptions
    {
        public ContextItemPanel Panel { get; set; }
        public ContextItemPosition Position { get; set; }
    }

    public partial class ContextButtonImageOptions : ImageOptionsBase
    {
        public Image HoverImage { get; set; }
    }

    public partial class ContextButton : ContextItem
    {
        public string Caption { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public int MaxWidth { get; set; }
        public int MaxHeight { get; set; }
        public Padding Padding { get; set; }
        public ContextButtonAlignmentOptions AlignmentOptions { get; } = new ContextButtonAlignmentOptions();
        public ContextButtonImageOptions ImageOptions { get; } = new ContextButtonImageOptions();
        public StateAppearances Appearance { get; } = new StateAppearances();
    }

    public partial class ContextItemCollection : List<ContextItem>
    {
        public ContextItem this[string name] { get { foreach (var i in this) if (i.Name == name) return i; return null; } }
    }

    public partial class ContextItemCollectionOptions
    {
        public ContextAnimationType AnimationType { get; set; }
    }

    public partial class ContextItemClickEventArgs : EventArgs
    {
        public ContextItemClickEventArgs(ContextItem item, object dataItem) { Item = item; DataItem = dataItem; }
        public ContextItem Item { get; private set; }
        public object DataItem { get; private set; }
        public Rectangle ScreenBounds { get; set; }
    }
    public delegate void ContextItemClickEventHandler(object sender, ContextItemClickEventArgs e);

    // ---- misc component helpers ----

}

namespace DevExpress.Utils.Svg
{
    /// <summary>An SVG image kept as its source text; drawn as a blank placeholder.</summary>
    public partial class SvgImage
    {
        public SvgImage() { }
        /// <summary>
        /// The stream is read only as text and is never parsed, so Width and Height stay at 16
        /// whatever the SVG declares. Nothing draws the shapes. The DevExpress class parses the
        /// document and takes its size from it.
        /// </summary>
        public SvgImage(System.IO.Stream stream) { using (var r = new System.IO.StreamReader(stream)) Source = r.ReadToEnd(); }
        public string Source { get; private set; } = "";
        public static SvgImage FromFile(string path) { using (var s = System.IO.File.OpenRead(path)) return new SvgImage(s); }
        public static SvgImage FromStream(System.IO.Stream stream) { return new SvgImage(stream); }
        public double Width { get; set; } = 16;
        public double Height { get; set; } = 16;
    }
}

namespace DevExpress.Utils.Drawing
{
    public enum ImageLayoutMode { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Stretch, ZoomInside, ZoomOutside, StretchHorizontal, StretchVertical, Squeeze }
}

namespace DevExpress.Utils.Taskbar
{
    /// <summary>Taskbar button settings of a form; Mono shows no taskbar extras, so these are plain values.</summary>
    public partial class TaskbarAssistant : Component
    {
        public TaskbarAssistant() { }
        public TaskbarAssistant(IContainer container) { container?.Add(this); }
        public Control ParentControl { get; set; }
    }
}

namespace DevExpress.Utils.Behaviors
{
    /// <summary>A behaviour attached to a control by a BehaviorManager.</summary>
    public abstract partial class Behavior : IDisposable
    {
        public object Target { get; internal set; }
        protected internal virtual void Attach(object target) { Target = target; }
        protected internal virtual void Detach() { Target = null; }
        public void Dispose() { Detach(); }
    }

    /// <summary>Keeps the behaviours attached to each control.</summary>
    public partial class BehaviorManager : Component, ISupportInitialize
    {
        private readonly Dictionary<object, List<Behavior>> map = new Dictionary<object, List<Behavior>>();
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) { container?.Add(this); }
        public void SetBehaviors(object target, Behavior[] behaviors)
        {
            if (map.TryGetValue(target, out var old)) foreach (var b in old) b.Detach();
            map[target] = new List<Behavior>(behaviors ?? new Behavior[0]);
            foreach (var b in map[target]) b.Attach(target);
        }
        /// <summary>The behaviour of type T attached to the target, or null.</summary>
        public T GetBehavior<T>(object target) where T : Behavior
        {
            if (target != null && map.TryGetValue(target, out var l)) foreach (var b in l) if (b is T t) return t;
            return null;
        }
        public void Attach<T>(object target, Action<T> setup = null) where T : Behavior, new()
        {
            var b = new T(); setup?.Invoke(b);
            if (!map.TryGetValue(target, out var l)) map[target] = l = new List<Behavior>();
            l.Add(b); b.Attach(target);
        }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.Utils.DragDrop
{
    public enum DragDropActions { None = 0, Copy = 1, Move = 2, Link = 4, All = 7 }
    public enum InsertType { None, Before, After, AsChild }

    public partial class DragDropEventArgs : EventArgs
    {
        public object Source { get; set; }
        public object Target { get; set; }
        public object Data { get; set; }
        public DragDropActions Action { get; set; }
        public InsertType InsertType { get; set; }
        public Point Location { get; set; }
        public Keys KeyState { get; set; }
        public bool Handled { get; set; }
        public T GetData<T>() { return Data is T t ? t : default(T); }
    }
    public partial class DragOverEventArgs : DragDropEventArgs
    {
        public Rectangle? InsertIndicatorLocation { get; set; }
        public Cursor Cursor { get; set; }
    }

    public partial class StartDragEventArgs : DragDropEventArgs { public bool Cancel { get; set; } }
    public partial class EndDragEventArgs : DragDropEventArgs { }

    public delegate void DragDropEventHandler(object sender, DragDropEventArgs e);
    public delegate void DragOverEventHandler(object sender, DragOverEventArgs e);
    public delegate void StartDragEventHandler(object sender, StartDragEventArgs e);
    public delegate void EndDragEventHandler(object sender, EndDragEventArgs e);

    /// <summary>The drag-and-drop events of the controls that a behaviour serves.</summary>
    public partial class DragDropEvents : Component
    {
        public DragDropEvents() { }
        public DragDropEvents(IContainer container) { container?.Add(this); }
        public event DragDropEventHandler DragDrop;
        public event DragOverEventHandler DragOver;
        public void RaiseDragDrop(object sender, DragDropEventArgs e) { DragDrop?.Invoke(sender, e); }
        public void RaiseDragOver(object sender, DragOverEventArgs e) { DragOver?.Invoke(sender, e); }
        public event StartDragEventHandler BeforeDragStart;
        public event EndDragEventHandler EndDragDrop;
        public void RaiseBeforeDragStart(object sender, StartDragEventArgs e) { BeforeDragStart?.Invoke(sender, e); }
        public void RaiseEndDragDrop(object sender, EndDragEventArgs e) { EndDragDrop?.Invoke(sender, e); }
    }

    /// <summary>Lets rows be dragged out of and dropped into a control; the source type names the data that moves.</summary>
    public partial class DragDropBehavior : Behaviors.Behavior
    {
        public Type SourceType { get; private set; }
        public bool AllowDrop { get; set; }
        public bool AllowDrag { get; set; }
        public bool PreviewVisible { get; set; }
        public bool InsertIndicatorVisible { get; set; }
        public DragDropEvents Events { get; private set; }
        public event DragDropEventHandler DragDrop;
        public event DragOverEventHandler DragOver;

        /// <summary>Raises the behaviour's event and its events component's, as a drop on the target does.</summary>
        public void RaiseDragDrop(DragDropEventArgs e) { DragDrop?.Invoke(this, e); Events?.RaiseDragDrop(this, e); }
        public void RaiseDragOver(DragOverEventArgs e) { DragOver?.Invoke(this, e); Events?.RaiseDragOver(this, e); }
        public event StartDragEventHandler BeforeDragStart;
        public event EndDragEventHandler EndDragDrop;
        /// <summary>Asks the handlers before a drag starts; one may set Cancel.</summary>
        public void RaiseBeforeDragStart(StartDragEventArgs e) { BeforeDragStart?.Invoke(this, e); Events?.RaiseBeforeDragStart(this, e); }
        public void RaiseEndDragDrop(EndDragEventArgs e) { EndDragDrop?.Invoke(this, e); Events?.RaiseEndDragDrop(this, e); }

        /// <summary>
        /// Create only stores the settings. Attach hooks nothing on the target control, so no mouse
        /// gesture starts a drag here, and these events fire only when code calls the Raise
        /// methods. The DevExpress behaviour handles the control's mouse input and raises them
        /// during a real drag.
        /// </summary>
        public static DragDropBehavior Create(Type sourceType, bool previewVisible, bool insertIndicatorVisible, bool allowDrop, bool allowDrag, DragDropEvents events)
        {
            return new DragDropBehavior { SourceType = sourceType, PreviewVisible = previewVisible, InsertIndicatorVisible = insertIndicatorVisible, AllowDrop = allowDrop, AllowDrag = allowDrag, Events = events };
        }
        public static DragDropBehavior Create(Type sourceType, bool previewVisible, bool insertIndicatorVisible, bool allowDrop, DragDropEvents events)
        {
            return Create(sourceType, previewVisible, insertIndicatorVisible, allowDrop, true, events);
        }
    }
}

namespace DevExpress.Utils.Menu
{

    public partial interface IDXMenuManager { }
}

namespace DevExpress.Data
{
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }

    public partial class SelectionChangedEventArgs : EventArgs
    {
        public SelectionChangedEventArgs() { }
        public SelectionChangedEventArgs(CollectionChangeAction action, int controllerRow) { Action = action; ControllerRow = controllerRow; }
        public CollectionChangeAction Action { get; private set; }
        public int ControllerRow { get; private set; }
    }
    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);

    /// <summary>Rows fetched page by page through the form's handlers: AcquireInnerList gives the list, MoreRows each page.</summary>
    public partial class VirtualServerModeSource : Component, IListSource, ISupportInitialize
    {
        private IList inner;
        private Action<IList> release;
        public VirtualServerModeSource() { }
        public VirtualServerModeSource(IContainer container) { container?.Add(this); }
        public bool ContainsListCollection => false;
        public event EventHandler<VirtualServerModeRowsEventArgs> MoreRows;
        public event EventHandler<VirtualServerModeAcquireInnerListEventArgs> AcquireInnerList;
        public event EventHandler ListChanged;
        public void BeginInit() { }
        public void EndInit() { }
        public IList GetList() { if (inner == null) Refresh(); return inner; }

        /// <summary>Drops the rows and fetches them again: the inner list first, then pages until no more rows are available.</summary>
        public void Refresh()
        {
            if (inner != null) release?.Invoke(inner);
            var a = new VirtualServerModeAcquireInnerListEventArgs();
            AcquireInnerList?.Invoke(this, a);
            inner = a.InnerList as IList;
            if (inner == null) { inner = new ArrayList(); if (a.InnerList != null) foreach (var r in a.InnerList) inner.Add(r); }
            release = a.ReleaseAction;
            var addMore = a.AddMoreRowsFunc ?? ((list, rows) => { foreach (var r in rows) list.Add(r); return list; });
            object userData = null;
            // All pages are fetched at once and synchronously, blocking on each RowsTask.Result,
            // so a handler that awaits the UI thread would hang. The DevExpress source asks for
            // more rows lazily, as the grid scrolls near the end. The loop stops on a null task or
            // result, when MoreRowsAvailable is false, or when a page adds no rows. It also stops
            // after 100000 pages at most. For example, if pages of 50 rows arrive, CurrentRowCount
            // reads 0, 50 and then 100.
            for (int guard = 0; guard < 100000 && MoreRows != null; guard++)
            {
                var e = new VirtualServerModeRowsEventArgs(inner.Count, userData);
                MoreRows(this, e);
                if (e.RowsTask == null) break;
                var res = e.RowsTask.Result;
                if (res == null) break;
                int before = inner.Count;
                if (res.Rows != null) inner = addMore(inner, res.Rows) ?? inner;
                userData = res.UserData;
                if (!res.MoreRowsAvailable || inner.Count == before) break;
            }
            ListChanged?.Invoke(this, EventArgs.Empty);
        }
    }

    public partial class VirtualServerModeAcquireInnerListEventArgs : EventArgs
    {
        public IEnumerable InnerList { get; set; }
        public Func<IList, IEnumerable, IList> AddMoreRowsFunc { get; set; }
        public Func<IList, IEnumerable, IList> ClearAndAddRowsFunc { get; set; }
        public Action<IList> ReleaseAction { get; set; }
    }
    public partial class VirtualServerModeRowsTaskResult
    {
        public VirtualServerModeRowsTaskResult(IEnumerable rows, bool moreRowsAvailable, object userData = null)
        { Rows = rows; MoreRowsAvailable = moreRowsAvailable; UserData = userData; }
        public IEnumerable Rows { get; private set; }
        public bool MoreRowsAvailable { get; private set; }
        public object UserData { get; private set; }
    }
    public partial class VirtualServerModeRowsEventArgs : EventArgs
    {
        public VirtualServerModeRowsEventArgs(int currentRowCount, object userData) { CurrentRowCount = currentRowCount; UserData = userData; }
        public int CurrentRowCount { get; private set; }
        public object UserData { get; private set; }
        public System.Threading.Tasks.Task<VirtualServerModeRowsTaskResult> RowsTask { get; set; }
        /// <summary>
        /// The token is always CancellationToken.None, so a fetch started here is never cancelled.
        /// In the DevExpress source, the token is signalled when the request is abandoned.
        /// </summary>
        public System.Threading.CancellationToken CancellationToken { get; } = System.Threading.CancellationToken.None;
    }
}

namespace DevExpress.LookAndFeel
{
    public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin }

    /// <summary>The look settings of a control: style and skin name, kept as plain values.</summary>
    public partial class UserLookAndFeel
    {
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel();
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Skin;
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public string SkinName { get; set; } = "";
        public void Assign(UserLookAndFeel source) { if (source == null) return; Style = source.Style; SkinName = source.SkinName; UseDefaultLookAndFeel = source.UseDefaultLookAndFeel; }
    }

    /// <summary>The application-wide look settings component.</summary>
    public partial class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(IContainer container) { container?.Add(this); }
        public UserLookAndFeel LookAndFeel => UserLookAndFeel.Default;
    }
}

namespace DevExpress.Skins
{
}

namespace DevExpress.UserSkins
{
}
