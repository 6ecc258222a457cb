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
        public HKeyPrefix HotkeyPrefix { get; set; }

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

    public enum HKeyPrefix { None, Show, Hide }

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
        public LinearGradientMode GradientMode { get; set; }
        public int FontSizeDelta { get; set; }
        public FontStyle FontStyleDelta { get; set; }
        public AppearanceOptions Options { get; private set; }
        public TextOptions TextOptions { get; private set; }

        public void Assign(AppearanceObject source)
        {
            if (source == null) return;
            backColor = source.backColor; backColor2 = source.backColor2; foreColor = source.foreColor;
            borderColor = source.borderColor; font = source.font; image = source.image; GradientMode = source.GradientMode;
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
        public Brush GetSolidBrush(Color color) { return new SolidBrush(color); }
        public Pen GetPen(Color color) { return new Pen(color); }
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
        public bool IsExist => Key != Keys.None;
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
        public ToolTipTitleItem AddTitle(string text) { var i = new ToolTipTitleItem { Text = text }; Add(i); return i; }
        public void AddSeparator() { Add(new ToolTipSeparatorItem()); }
    }

    /// <summary>A tooltip of several items (title, text, separator).</summary>
    public partial class SuperToolTip
    {
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();
        public DefaultBoolean AllowHtmlText { get; set; }
        public int MaxWidth { get; set; }
        public bool FixedTooltipWidth { get; set; }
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
        public ToolTipIconType IconType { get; set; }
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
        public static ToolTipController DefaultController { get; } = new ToolTipController();
        public event ToolTipControllerGetActiveObjectInfoEventHandler GetActiveObjectInfo;
        public bool AllowHtmlText { get; set; }
        public ToolTipType ToolTipType { get; set; }
        public int InitialDelay { get => tip.InitialDelay; set => tip.InitialDelay = value; }
        public int AutoPopDelay { get => tip.AutoPopDelay; set => tip.AutoPopDelay = value; }
        public int ReshowDelay { get => tip.ReshowDelay; set => tip.ReshowDelay = value; }
        public bool Rounded { get; set; }
        public bool ShowBeak { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceTitle { get; } = new AppearanceObject();

        public void SetToolTip(Control control, string text) { tip.SetToolTip(control, text); }
        public void SetTitle(Control control, string title) { tip.ToolTipTitle = title; }
        public void SetSuperTip(Control control, SuperToolTip superTip) { tip.SetToolTip(control, superTip?.ToString()); }
        public void ShowHint(string text, Point location) { HideHint(); tip.Show(text, Form.ActiveForm ?? new Form(), Form.ActiveForm == null ? location : Form.ActiveForm.PointToClient(location)); }
        public void ShowHint(string text) { ShowHint(text, Cursor.Position); }
        public void ShowHint(ToolTipControlInfo info) { if (info != null) ShowHint(info.SuperTip?.ToString() ?? info.Text); }
        public void HideHint() { if (Form.ActiveForm != null) tip.Hide(Form.ActiveForm); }

        /// <summary>Asks the handlers which object sits under the mouse in the control and shows its tooltip.</summary>
        public void RaiseGetActiveObjectInfo(Control control, Point mouse)
        {
            var e = new ToolTipControllerGetActiveObjectInfoEventArgs(control, null, mouse);
            GetActiveObjectInfo?.Invoke(this, e);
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
        public Size SvgImageSize { get; set; }
        public Image LargeImage { get; set; }
        public int LargeImageIndex { get; set; } = -1;
        public DxImageUri ImageUri { get; } = new DxImageUri();
        public bool AllowGlyphSkinning { get; set; }
    }

    public partial class DxImageUri
    {
        public string Uri { get; set; } = "";
        public override string ToString() { return Uri; }
    }

    /// <summary>A list of images picked by index.</summary>
    public partial class ImageCollection : Component, ISupportInitialize
    {
        public ImageCollection() { }
        public ImageCollection(IContainer container) { container?.Add(this); }
        public Images Images { get; } = new Images();
        public Size ImageSize { get; set; } = new Size(16, 16);
        public object ImageStream { get; set; }
        public void AddImage(Image image) { Images.Add(image); }
        public void AddImage(Image image, string name) { Images.Add(image, name); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class Images : List<Image>
    {
        private readonly List<string> names = new List<string>();
        public new void Add(Image image) { base.Add(image); names.Add(""); }
        public void Add(Image image, string name) { base.Add(image); names.Add(name ?? ""); }
        public void SetKeyName(int index, string name) { while (names.Count <= index) names.Add(""); names[index] = name; }
        public Image this[string name] { get { int i = names.IndexOf(name); return i >= 0 && i < Count ? this[i] : null; } }
    }

    public partial class ResourceImageHelper
    {
        public static Image CreateImageFromResources(string name, System.Reflection.Assembly asm)
        {
            using (var s = asm.GetManifestResourceStream(name)) return s == null ? null : Image.FromStream(s);
        }
    }

    public static partial class DXMouseEventArgsHelper { }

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
        public ContextItem AnchorElement { get; set; }
        public Point AnchorOffset { get; set; }
        public string AnchorElementId { get; set; }
        public Guid Id { get; set; } = Guid.NewGuid();
        public AnchorAlignment Alignment { get; set; }
        public ContextItemPanel Panel { get; set; }
    }

    public partial class ContextButtonAlignmentOptions
    {
        public ContextItemPanel Panel { get; set; }
        public ContextItemPosition Position { get; set; }
    }

    public partial class ContextButtonImageOptions : ImageOptionsBase { }

    public partial class ContextButton : ContextItem
    {
        public string Caption { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public Padding Padding { get; set; }
        public ContextButtonAlignmentOptions AlignmentOptions { get; } = new ContextButtonAlignmentOptions();
        public ContextButtonImageOptions ImageOptions { get; } = new ContextButtonImageOptions();
        public StateAppearances Appearance { get; } = new StateAppearances();
        public AppearanceObject AppearanceNormal => Appearance.Normal;
        public AppearanceObject AppearanceHover => Appearance.Hovered;
    }

    public partial class ContextItemCollection : List<ContextItem>
    {
        public ContextItem this[string name] { get { foreach (var i in this) if (i.Name == name) return i; return null; } }
    }

    public partial class ContextItemCollectionOptions
    {
        public ContextAnimationType AnimationType { get; set; }
        public int AnimationTime { get; set; }
        public bool DisabledStateOpacity { get; set; }
        public Color TopPanelColor { get; set; }
        public Color BottomPanelColor { get; set; }
        public Padding TopPanelPadding { get; set; }
        public Padding BottomPanelPadding { get; set; }
        public Color FarPanelColor { get; set; }
        public Color NearPanelColor { get; set; }
        public Color CenterPanelColor { get; set; }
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

    /// <summary>Popup menu base of DevExpress.Utils.Menu users.</summary>
    public static partial class WindowsFormsSettings
    {
        public static bool AllowFormSkins { get; set; }
        public static DefaultBoolean AllowDefaultSvgImages { get; set; }
        public static Font DefaultFont { get; set; } = Control.DefaultFont;
        public static Font DefaultMenuFont { get; set; } = Control.DefaultFont;
        public static void EnableFormSkins() { AllowFormSkins = true; }
        public static void ForceDirectXPaint() { }
        public static void SetDPIAware() { }
        public static void SetPerMonitorDpiAware() { }
    }
}

namespace DevExpress.Utils.Svg
{
    /// <summary>An SVG image kept as its source text; drawn as a blank placeholder.</summary>
    public partial class SvgImage
    {
        public SvgImage() { }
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
    public enum ObjectState { Normal = 0, Hot = 1, Pressed = 2, Disabled = 4, Selected = 8 }
}

namespace DevExpress.Utils.Taskbar
{
    /// <summary>Taskbar button settings of a form; Mono shows no taskbar extras, so these are plain values.</summary>
    public partial class TaskbarAssistant : Component
    {
        public TaskbarAssistant() { }
        public TaskbarAssistant(IContainer container) { container?.Add(this); }
        public Control ParentControl { get; set; }
        public int ProgressCurrentValue { get; set; }
        public int ProgressMaximumValue { get; set; }
        public object ProgressMode { get; set; }
        public Icon OverlayIcon { get; set; }
        public string IconsAssembly { get; set; }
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
        public Behavior[] GetBehaviors(object target) { return map.TryGetValue(target, out var l) ? l.ToArray() : new Behavior[0]; }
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
        public DragDropActions DragActions { get; set; }
        public Cursor Cursor { get; set; }
        public bool Default() { Action = DragDropActions.Move; return true; }
    }
    public partial class DragLeaveEventArgs : DragDropEventArgs { }
    public partial class StartDragEventArgs : DragDropEventArgs { public bool Cancel { get; set; } }
    public partial class EndDragEventArgs : DragDropEventArgs { }
    public partial class DragEnterEventArgs : DragDropEventArgs { }

    public delegate void DragDropEventHandler(object sender, DragDropEventArgs e);
    public delegate void DragOverEventHandler(object sender, DragOverEventArgs e);
    public delegate void DragLeaveEventHandler(object sender, DragLeaveEventArgs e);
    public delegate void StartDragEventHandler(object sender, StartDragEventArgs e);
    public delegate void EndDragEventHandler(object sender, EndDragEventArgs e);
    public delegate void DragEnterEventHandler(object sender, DragEnterEventArgs e);

    /// <summary>The drag-and-drop events of the controls that a behaviour serves.</summary>
    public partial class DragDropEvents : Component
    {
        public DragDropEvents() { }
        public DragDropEvents(IContainer container) { container?.Add(this); }
        public event DragDropEventHandler DragDrop;
        public event DragOverEventHandler DragOver;
        public event DragLeaveEventHandler DragLeave;
        public event StartDragEventHandler BeforeDragStart;
        public event EndDragEventHandler EndDragDrop;
        public event DragEnterEventHandler DragEnter;
        public void RaiseDragDrop(object sender, DragDropEventArgs e) { DragDrop?.Invoke(sender, e); }
        public void RaiseDragOver(object sender, DragOverEventArgs e) { DragOver?.Invoke(sender, e); }
        public void RaiseDragLeave(object sender, DragLeaveEventArgs e) { DragLeave?.Invoke(sender, e); }
        public void RaiseBeforeDragStart(object sender, StartDragEventArgs e) { BeforeDragStart?.Invoke(sender, e); }
        public void RaiseEndDragDrop(object sender, EndDragEventArgs e) { EndDragDrop?.Invoke(sender, e); }
        public void RaiseDragEnter(object sender, DragEnterEventArgs e) { DragEnter?.Invoke(sender, e); }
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
    /// <summary>A popup menu item.</summary>
    public partial class DXMenuItem
    {
        public DXMenuItem() { }
        public DXMenuItem(string caption) { Caption = caption; }
        public DXMenuItem(string caption, EventHandler click) { Caption = caption; if (click != null) Click += click; }
        public DXMenuItem(string caption, EventHandler click, Image image) : this(caption, click) { Image = image; }
        public string Caption { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public bool BeginGroup { get; set; }
        public KeyShortcut Shortcut { get; set; }
        public event EventHandler Click;
        public void PerformClick() { if (Enabled) Click?.Invoke(this, EventArgs.Empty); }

        /// <summary>A WinForms menu item that raises this item's Click.</summary>
        public virtual ToolStripItem ToToolStripItem()
        {
            var t = new ToolStripMenuItem(Caption, Image) { Enabled = Enabled, Visible = Visible, Tag = this };
            t.Click += (s, e) => PerformClick();
            return t;
        }
    }

    public partial class DXMenuCheckItem : DXMenuItem
    {
        public DXMenuCheckItem() { }
        public DXMenuCheckItem(string caption) : base(caption) { }
        public DXMenuCheckItem(string caption, bool check) : base(caption) { Checked = check; }
        public bool Checked { get; set; }
        public event EventHandler CheckedChanged;
        public override ToolStripItem ToToolStripItem()
        {
            var t = (ToolStripMenuItem)base.ToToolStripItem();
            t.Checked = Checked; t.CheckOnClick = true;
            t.CheckedChanged += (s, e) => { Checked = t.Checked; CheckedChanged?.Invoke(this, EventArgs.Empty); };
            return t;
        }
    }

    public partial class DXMenuItemCollection : List<DXMenuItem> { }

    public partial class DXSubMenuItem : DXMenuItem
    {
        public DXSubMenuItem() { }
        public DXSubMenuItem(string caption) : base(caption) { }
        public DXMenuItemCollection Items { get; } = new DXMenuItemCollection();
        public override ToolStripItem ToToolStripItem()
        {
            var t = (ToolStripMenuItem)base.ToToolStripItem();
            foreach (var i in Items) t.DropDownItems.Add(i.ToToolStripItem());
            return t;
        }
    }

    /// <summary>A popup menu shown through a ContextMenuStrip.</summary>
    public partial class DXPopupMenu : DXSubMenuItem
    {
        public DXPopupMenu() { }
        public void ShowPopup(Control control, Point location)
        {
            var m = new ContextMenuStrip();
            foreach (var i in Items) { if (i.BeginGroup && m.Items.Count > 0) m.Items.Add(new ToolStripSeparator()); m.Items.Add(i.ToToolStripItem()); }
            m.Show(control, location);
        }
    }

    public partial interface IDXMenuManager { }
}

namespace DevExpress.Data
{
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }

    public partial class SelectionChangedEventArgs : EventArgs
    {
        public SelectionChangedEventArgs() { }
        public SelectionChangedEventArgs(CollectionChangeAction action, int controllerRow) { Action = action; ControllerRow = controllerRow; }
        public CollectionChangeAction Action { get; private set; }
        public int ControllerRow { get; private set; }
    }
    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);

    public partial class CustomSummaryEventArgs : EventArgs
    {
        public object Item { get; set; }
        public object FieldValue { get; set; }
        public object TotalValue { get; set; }
        public bool TotalValueReady { get; set; }
        public CustomSummaryProcess SummaryProcess { get; set; }
        public int RowHandle { get; set; }
        public bool IsTotalSummary { get; set; }
        public bool IsGroupSummary { get; set; }
        public int GroupRowHandle { get; set; }
        public object GetValue(string fieldName) { return null; }
    }
    public enum CustomSummaryProcess { Start, Calculate, Finalize }
    public delegate void CustomSummaryEventHandler(object sender, CustomSummaryEventArgs e);

    /// <summary>Rows fetched page by page from a source that the form's handlers feed.</summary>
    public partial class VirtualServerModeSource : Component, IListSource
    {
        private readonly ArrayList rows = new ArrayList();
        public VirtualServerModeSource() { }
        public VirtualServerModeSource(IContainer container) { container?.Add(this); }
        public Type RowType { get; set; }
        public bool ContainsListCollection => false;
        public event EventHandler<VirtualServerModeConfigurationChangedEventArgs> ConfigurationChanged;
        public event EventHandler<VirtualServerModeRowsEventArgs> MoreRows;
        public event EventHandler<VirtualServerModeAcquireInnerListEventArgs> AcquireInnerList;
        public IList GetList() { if (rows.Count == 0) Refresh(); return rows; }
        public void Refresh()
        {
            rows.Clear();
            ConfigurationChanged?.Invoke(this, new VirtualServerModeConfigurationChangedEventArgs());
            var a = new VirtualServerModeAcquireInnerListEventArgs();
            AcquireInnerList?.Invoke(this, a);
            if (a.InnerList != null) foreach (var r in a.InnerList) rows.Add(r);
            for (int guard = 0; guard < 10000; guard++)
            {
                var e = new VirtualServerModeRowsEventArgs(rows.Count, null);
                MoreRows?.Invoke(this, e);
                if (e.RowsTask != null)
                {
                    var res = e.RowsTask.Result;
                    if (res?.Rows != null) foreach (var r in res.Rows) rows.Add(r);
                    if (res == null || !res.MoreRowsAvailable) break;
                }
                else break;
            }
        }
    }

    public partial class VirtualServerModeConfigurationChangedEventArgs : EventArgs
    {
        public object UserData { get; set; }
    }
    public partial class VirtualServerModeAcquireInnerListEventArgs : EventArgs
    {
        public IEnumerable InnerList { get; set; }
        public Action ReleaseAction { get; set; }
    }
    public partial class VirtualServerModeRowsTaskResult
    {
        public VirtualServerModeRowsTaskResult(ICollection rows, bool moreRowsAvailable, object userData = null)
        { Rows = rows; MoreRowsAvailable = moreRowsAvailable; UserData = userData; }
        public ICollection Rows { get; private set; }
        public bool MoreRowsAvailable { get; private set; }
        public object UserData { get; private set; }
    }
    public partial class VirtualServerModeRowsEventArgs : EventArgs
    {
        public VirtualServerModeRowsEventArgs(int currentRowCount, object userData) { CurrentRowCount = currentRowCount; UserData = userData; }
        public int CurrentRowCount { get; private set; }
        public object UserData { get; private set; }
        public System.Threading.Tasks.Task<VirtualServerModeRowsTaskResult> RowsTask { get; set; }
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
        public bool UseWindowsXPTheme { get; set; }
        public string SkinName { get; set; } = "";
        public Color SkinMaskColor { get; set; }
        public Color SkinMaskColor2 { get; set; }
        public string ActiveSkinName => UseDefaultLookAndFeel && this != Default ? Default.ActiveSkinName : SkinName;
        public event EventHandler StyleChanged;
        public void SetSkinStyle(string skinName) { SkinName = skinName; Style = LookAndFeelStyle.Skin; UseDefaultLookAndFeel = false; StyleChanged?.Invoke(this, EventArgs.Empty); }
        public void SetSkinStyle(string skinName, string paletteName) { SetSkinStyle(skinName); }
        public void SetFlatStyle() { Style = LookAndFeelStyle.Flat; UseDefaultLookAndFeel = false; }
        public void SetUltraFlatStyle() { Style = LookAndFeelStyle.UltraFlat; UseDefaultLookAndFeel = false; }
        public void SetDefaultStyle() { UseDefaultLookAndFeel = true; }
        public void Assign(UserLookAndFeel source) { if (source == null) return; Style = source.Style; SkinName = source.SkinName; UseDefaultLookAndFeel = source.UseDefaultLookAndFeel; UseWindowsXPTheme = source.UseWindowsXPTheme; }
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
    /// <summary>Skin registration; the stand-in draws plain WinForms, so this records the requests only.</summary>
    public partial class SkinManager
    {
        public static SkinManager Default { get; } = new SkinManager();
        public static bool AllowFormSkins { get; private set; }
        public static void EnableFormSkins() { AllowFormSkins = true; }
        public static void EnableMdiFormSkins() { }
        public void RegisterAssembly(System.Reflection.Assembly asm) { }
    }
}

namespace DevExpress.UserSkins
{
    public partial class BonusSkins { public static void Register() { } }
}
