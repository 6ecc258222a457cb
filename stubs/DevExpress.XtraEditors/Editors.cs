// Stand-in for the DevExpress.XtraEditors controls: WinForms controls keeping EditValue/Text and raising the editors' events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum Alignment { Default, Near, Center, Far }
    public enum FormBorderEffect { Default, None, Shadow, Glow }
    public enum HighlightStyle { Default, Standard, Skinned }
    public enum ImageAlignToText { None, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, TopLeft, TopCenter, TopRight, BottomLeft, BottomCenter, BottomRight }
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
    public enum PopupWidthMode { Default, ContentWidth, UseEditorWidth }
    public enum RadioGroupItemsLayout { Default, Column, Flow }

    /// <summary>What an editor takes its shared look from: a StyleController or a layout control.</summary>
    public partial interface IStyleController
    {
        AppearanceObject Appearance { get; }
        UserLookAndFeel LookAndFeel { get; }
    }

    /// <summary>A component whose appearance settings editors may share.</summary>
    public partial class StyleController : Component, IStyleController
    {
        public StyleController() { }
        public StyleController(IContainer container) { container?.Add(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public BorderStyles BorderStyle { get; set; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
    }

    /// <summary>The image of a button or label and where it sits beside the text.</summary>
    public partial class BaseButtonImageOptions : ImageOptionsBase
    {
        public event EventHandler Changed;
        private Image image;
        private ImageAlignToText imageToTextAlignment;
        public new Image Image { get => image; set { image = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public ImageAlignToText ImageToTextAlignment { get => imageToTextAlignment; set { imageToTextAlignment = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public int ImageToTextIndent { get; set; } = -1;
        public ImageLocation Location { get; set; }
        public object ImageList { get; set; }
    }
    public partial class SimpleButtonImageOptions : BaseButtonImageOptions { }
    public partial class LabelControlImageOptions : BaseButtonImageOptions
    {
        public ContentAlignment Alignment { get; set; } = ContentAlignment.MiddleLeft;
    }
    public partial class GroupCaptionImageOptions : ImageOptionsBase
    {
        public GroupElementLocation Location { get; set; }
        public Padding Padding { get; set; }
    }

    /// <summary>Base of the stand-in controls: border, look-and-feel and tooltip settings.</summary>
    public partial class BaseControl : Control, ISupportInitialize
    {
        private BorderStyles borderStyle;
        private readonly ToolTip tip = new ToolTip();
        private string toolTip = "";

        public BaseControl() { SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true); }

        public virtual BorderStyles BorderStyle { get => borderStyle; set { borderStyle = value; Invalidate(); } }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        /// <summary>
        /// Stored only: this stub takes no appearance or border from the controller, whereas a
        /// DevExpress editor applies the settings of the StyleController assigned to it.
        /// </summary>
        public IStyleController StyleController { get; set; }
        /// <summary>
        /// Stored only: tooltips here always go through the control's own WinForms ToolTip, whereas
        /// DevExpress shows them through the assigned ToolTipController when there is one.
        /// </summary>
        public ToolTipController ToolTipController { get; set; }
        public object MenuManager { get; set; }
        public string ToolTip { get => toolTip; set { toolTip = value ?? ""; tip.SetToolTip(this, toolTip); } }
        public string ToolTipTitle { get => tip.ToolTipTitle; set => tip.ToolTipTitle = value ?? ""; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public ToolTipAnchor ToolTipAnchor { get; set; }
        private SuperToolTip superTip;
        /// <summary>
        /// The super tip is shown as its ToString() text in a plain WinForms ToolTip; DevExpress
        /// draws the super tip's own title and content items.
        /// </summary>
        public SuperToolTip SuperTip { get => superTip; set { superTip = value; if (value != null) tip.SetToolTip(this, value.ToString()); } }
        public bool IsLoading { get; private set; }
        public virtual void BeginInit() { IsLoading = true; }
        public virtual void EndInit() { IsLoading = false; OnLoaded(); }
        protected virtual void OnLoaded() { }

        /// <summary>Draws the border that BorderStyle asks for.</summary>
        protected void DrawBorder(Graphics g, Color color)
        {
            if (borderStyle == BorderStyles.NoBorder) return;
            var r = ClientRectangle; r.Width -= 1; r.Height -= 1;
            using (var p = new Pen(color.IsEmpty ? SystemColors.ControlDark : color)) g.DrawRectangle(p, r);
        }
        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }

    /// <summary>A control with an Appearance that sets its colours and font.</summary>
    public partial class BaseStyleControl : BaseControl
    {
        public BaseStyleControl() { Appearance.Changed += (s, e) => ApplyAppearance(); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        protected virtual void ApplyAppearance()
        {
            if (Appearance.Options.UseBackColor && !Appearance.BackColor.IsEmpty) base.BackColor = Appearance.BackColor;
            if (Appearance.Options.UseForeColor && !Appearance.ForeColor.IsEmpty) base.ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) base.Font = Appearance.Font;
            Invalidate();
        }
    }

    /// <summary>A label that paints its text (and image) with the appearance's text options.</summary>
    public partial class LabelControl : BaseStyleControl
    {
        private LabelAutoSizeMode autoSizeMode = LabelAutoSizeMode.Default;
        public LabelControl()
        {
            SetStyle(ControlStyles.Selectable, false); SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            BackColor = Color.Transparent; TabStop = false; base.BorderStyle = BorderStyles.NoBorder;
            ImageOptions.Changed += (s, e) => { AdjustSize(); Invalidate(); };
        }
        public LabelAutoSizeMode AutoSizeMode { get => autoSizeMode; set { autoSizeMode = value; AdjustSize(); } }
        public bool AutoEllipsis { get; set; }
        public bool UseMnemonic { get; set; } = true;
        /// <summary>
        /// Stored only: the text is always drawn plain, so markup tags show as typed, while
        /// DevExpress formats them when AllowHtmlString is on.
        /// </summary>
        public bool AllowHtmlString { get; set; }
        public Color LineColor { get; set; }
        public bool ShowLineShadow { get; set; }
        public int IndentBetweenImageAndText { get; set; } = 3;
        public ImageAlignToText ImageAlignToText { get => ImageOptions.ImageToTextAlignment; set => ImageOptions.ImageToTextAlignment = value; }
        public LabelControlImageOptions ImageOptions { get; } = new LabelControlImageOptions();
        public string Caption { get => Text; set => Text = value; }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); AdjustSize(); Invalidate(); }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); AdjustSize(); }
        protected override void ApplyAppearance() { base.ApplyAppearance(); AdjustSize(); }
        protected override void OnLoaded() { AdjustSize(); }

        private bool AutoSizing => autoSizeMode == LabelAutoSizeMode.Default || autoSizeMode == LabelAutoSizeMode.Horizontal || autoSizeMode == LabelAutoSizeMode.Vertical;

        /// <summary>Fits the label to its text as the auto-size mode asks.</summary>
        private void AdjustSize()
        {
            if (!AutoSizing || IsLoading || Dock == DockStyle.Fill) return;
            var img = ImageOptions.Image ?? Appearance.Image;
            Size ts;
            if (autoSizeMode == LabelAutoSizeMode.Vertical)
                ts = TextRenderer.MeasureText(Text ?? "", Font, new Size(Math.Max(1, Width - Padding.Horizontal), int.MaxValue), TextFormatFlags.WordBreak);
            else
                ts = TextRenderer.MeasureText(Text ?? "", Font);
            int w = ts.Width + Padding.Horizontal, h = ts.Height + Padding.Vertical;
            if (img != null) { w += img.Width + IndentBetweenImageAndText; h = Math.Max(h, img.Height + Padding.Vertical); }
            if (autoSizeMode == LabelAutoSizeMode.Vertical) Height = h; else Size = new Size(w, h);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var r = new Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical);
            var img = ImageOptions.Image ?? Appearance.Image;
            if (img != null)
            {
                e.Graphics.DrawImage(img, r.Left, r.Top + (r.Height - img.Height) / 2, img.Width, img.Height);
                r.X += img.Width + IndentBetweenImageAndText; r.Width -= img.Width + IndentBetweenImageAndText;
            }
            var flags = Appearance.TextOptions.ToFormatFlags();
            if (autoSizeMode == LabelAutoSizeMode.Vertical || autoSizeMode == LabelAutoSizeMode.None && Appearance.TextOptions.WordWrap == WordWrap.Wrap) flags |= TextFormatFlags.WordBreak;
            if (AutoEllipsis) flags |= TextFormatFlags.EndEllipsis;
            if (!UseMnemonic) flags |= TextFormatFlags.NoPrefix;
            TextRenderer.DrawText(e.Graphics, Text, Font, r, Enabled ? ForeColor : SystemColors.GrayText, flags);
            if (BorderStyle != BorderStyles.NoBorder && BorderStyle != BorderStyles.Default) DrawBorder(e.Graphics, Appearance.BorderColor);
        }
    }

    // ---------------- buttons ----------------

    /// <summary>A push button with DevExpress-style appearance settings.</summary>
    public partial class SimpleButton : Button
    {
        private BorderStyles buttonStyle;
        private bool allowFocus = true;
        private readonly ToolTip tip = new ToolTip();
        private string toolTip = "";
        private bool hovered, pressed;

        /// <summary>
        /// This class derives from the WinForms Button, so it has Button's members and passes "is
        /// Button" checks; DevExpress's SimpleButton does not derive from
        /// System.Windows.Forms.Button.
        /// </summary>
        public SimpleButton()
        {
            Appearance.Changed += (s, e) => ApplyState();
            AppearanceHovered.Changed += (s, e) => ApplyState();
            AppearancePressed.Changed += (s, e) => ApplyState();
            AppearanceDisabled.Changed += (s, e) => ApplyState();
            ImageOptions.Changed += (s, e) => ApplyImage();
            UseVisualStyleBackColor = false;
        }

        public new AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHovered { get; } = new AppearanceObject();
        public AppearanceObject AppearancePressed { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public SimpleButtonImageOptions ImageOptions { get; } = new SimpleButtonImageOptions();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public IStyleController StyleController { get; set; }
        public object MenuManager { get; set; }
        public DefaultBoolean ShowFocusRectangle { get; set; }
        public DefaultBoolean ShowToolTips { get; set; }
        public bool AutoWidthInLayoutControl { get; set; }
        public string Caption { get => Text; set => Text = value; }
        public int Id { get; set; }
        public new Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public ImageLocation ImageLocation { get => ImageOptions.Location; set => ImageOptions.Location = value; }
        public BorderStyles ButtonStyle
        {
            get => buttonStyle;
            set { buttonStyle = value; FlatStyle = value == BorderStyles.NoBorder || value == BorderStyles.Flat || value == BorderStyles.UltraFlat || value == BorderStyles.Simple || value == BorderStyles.HotFlat ? FlatStyle.Flat : FlatStyle.Standard; FlatAppearance.BorderSize = value == BorderStyles.NoBorder ? 0 : 1; }
        }
        public BorderStyles BorderStyle { get => ButtonStyle; set => ButtonStyle = value; }
        public bool AllowFocus { get => allowFocus; set { allowFocus = value; SetStyle(ControlStyles.Selectable, value); } }
        public string ToolTip { get => toolTip; set { toolTip = value ?? ""; tip.SetToolTip(this, toolTip); } }
        public string ToolTipTitle { get => tip.ToolTipTitle; set => tip.ToolTipTitle = value ?? ""; }
        public ToolTipIconType ToolTipIconType { get; set; }
        private SuperToolTip superTip;
        public SuperToolTip SuperTip { get => superTip; set { superTip = value; if (value != null) tip.SetToolTip(this, value.ToString()); } }

        /// <summary>Puts the colours and font of the current state on the button.</summary>
        protected void ApplyState()
        {
            AppearanceObject a = !Enabled ? AppearanceDisabled : pressed ? AppearancePressed : hovered ? AppearanceHovered : null;
            Color back = a != null && a.Options.UseBackColor && !a.BackColor.IsEmpty ? a.BackColor : Appearance.BackColor;
            Color fore = a != null && a.Options.UseForeColor && !a.ForeColor.IsEmpty ? a.ForeColor : Appearance.ForeColor;
            if (!back.IsEmpty) { base.BackColor = back; FlatAppearance.MouseOverBackColor = back; FlatAppearance.MouseDownBackColor = back; }
            if (!fore.IsEmpty) base.ForeColor = fore;
            if (Appearance.Font != null) base.Font = Appearance.Font;
            if (!Appearance.BorderColor.IsEmpty && Appearance.BorderColor != Color.Transparent) FlatAppearance.BorderColor = Appearance.BorderColor;
            if (Appearance.Options.UseTextOptions || Appearance.TextOptions.HAlignment != HorzAlignment.Default || Appearance.TextOptions.VAlignment != VertAlignment.Default)
                TextAlign = ToContent(Appearance.TextOptions.HAlignment, Appearance.TextOptions.VAlignment);
            if (Appearance.Image != null && ImageOptions.Image == null) base.Image = Appearance.Image;
            else if (Appearance.Image == null && ImageOptions.Image == null) base.Image = null;
        }

        private void ApplyImage()
        {
            base.Image = ImageOptions.Image ?? Appearance.Image;
            switch (ImageOptions.ImageToTextAlignment)
            {
                case ImageAlignToText.TopCenter: case ImageAlignToText.TopLeft: case ImageAlignToText.TopRight: TextImageRelation = TextImageRelation.ImageAboveText; ImageAlign = ContentAlignment.TopCenter; break;
                case ImageAlignToText.BottomCenter: case ImageAlignToText.BottomLeft: case ImageAlignToText.BottomRight: TextImageRelation = TextImageRelation.TextAboveImage; ImageAlign = ContentAlignment.BottomCenter; break;
                case ImageAlignToText.LeftTop: case ImageAlignToText.LeftCenter: case ImageAlignToText.LeftBottom: TextImageRelation = TextImageRelation.ImageBeforeText; break;
                case ImageAlignToText.RightTop: case ImageAlignToText.RightCenter: case ImageAlignToText.RightBottom: TextImageRelation = TextImageRelation.TextBeforeImage; break;
                default:
                    TextImageRelation = TextImageRelation.Overlay;
                    switch (ImageOptions.Location)
                    {
                        case ImageLocation.MiddleLeft: ImageAlign = ContentAlignment.MiddleLeft; break;
                        case ImageLocation.MiddleRight: ImageAlign = ContentAlignment.MiddleRight; break;
                        case ImageLocation.TopCenter: ImageAlign = ContentAlignment.TopCenter; break;
                        case ImageLocation.TopLeft: ImageAlign = ContentAlignment.TopLeft; break;
                        case ImageLocation.TopRight: ImageAlign = ContentAlignment.TopRight; break;
                        case ImageLocation.BottomCenter: ImageAlign = ContentAlignment.BottomCenter; break;
                        default: ImageAlign = ContentAlignment.MiddleCenter; break;
                    }
                    break;
            }
        }

        internal static ContentAlignment ToContent(HorzAlignment h, VertAlignment v)
        {
            int col = h == HorzAlignment.Near ? 0 : h == HorzAlignment.Far ? 2 : 1;
            int row = v == VertAlignment.Top ? 0 : v == VertAlignment.Bottom ? 2 : 1;
            return (ContentAlignment)(1 << (row * 4 + col));
        }

        protected override void OnMouseEnter(EventArgs e) { hovered = true; ApplyState(); base.OnMouseEnter(e); }
        protected override void OnMouseLeave(EventArgs e) { hovered = false; pressed = false; ApplyState(); base.OnMouseLeave(e); }
        protected override void OnMouseDown(MouseEventArgs e) { pressed = true; ApplyState(); base.OnMouseDown(e); }
        protected override void OnMouseUp(MouseEventArgs e) { pressed = false; ApplyState(); base.OnMouseUp(e); }
        protected override void OnEnabledChanged(EventArgs e) { ApplyState(); base.OnEnabledChanged(e); }
        protected override bool ShowFocusCues => ShowFocusRectangle != DefaultBoolean.False && base.ShowFocusCues;
        protected override void Dispose(bool disposing) { if (disposing) tip.Dispose(); base.Dispose(disposing); }
    }

    /// <summary>A button that stays pressed (Checked) until clicked again; buttons of one GroupIndex exclude each other.</summary>
    public partial class CheckButton : SimpleButton
    {
        private bool isChecked;
        public CheckButton() { }
        public CheckButton(bool check) { isChecked = check; }
        public int GroupIndex { get; set; } = -1;
        public event EventHandler CheckedChanged;
        public bool Checked
        {
            get => isChecked;
            set
            {
                if (isChecked == value) return;
                isChecked = value;
                if (value && GroupIndex >= 0 && Parent != null)
                    foreach (Control c in Parent.Controls)
                        if (c is CheckButton b && b != this && b.GroupIndex == GroupIndex) b.Checked = false;
                ApplyCheckedLook();
                OnCheckedChanged(EventArgs.Empty);
            }
        }
        protected virtual void OnCheckedChanged(EventArgs e) { CheckedChanged?.Invoke(this, e); }
        private void ApplyCheckedLook()
        {
            if (isChecked && AppearancePressed.Options.UseBackColor) base.BackColor = AppearancePressed.BackColor;
            else ApplyState();
        }
        protected override void OnClick(EventArgs e)
        {
            if (!isChecked) Checked = true;
            else if (GroupIndex < 0) Checked = false;
            base.OnClick(e);
        }
    }

    // ---------------- editors ----------------

    /// <summary>Base of the editors: EditValue, Properties and the EditValueChanged/Changing events.</summary>
    public partial class BaseEdit : BaseControl
    {
        private object editValue;
        private RepositoryItem properties;
        protected bool settingValue;

        public BaseEdit()
        {
            SetStyle(ControlStyles.UserPaint, false);
            properties = CreateRepositoryItem();
            properties.OwnerEdit = this;
            properties.PropertiesChanged += (s, e) => OnPropertiesChanged();
            properties.Appearance.Changed += (s, e) => ApplyAppearance();
        }

        protected virtual RepositoryItem CreateRepositoryItem() { return new RepositoryItem(); }
        public RepositoryItem Properties => properties;

        public event EventHandler EditValueChanged;

        public bool EnterMoveNextControl { get; set; }
        public bool IsModified { get; set; }

        private bool forwardingFocus;
        /// <summary>The WinForms control inside the editor that takes focus and typing.</summary>
        protected Control InnerControl { get; private set; }

        /// <summary>Raises the editor's key, mouse and focus events for those of its inner control.</summary>
        protected void HookInner(Control c)
        {
            InnerControl = c;
            c.KeyDown += (s, e) => OnKeyDown(e);
            c.KeyPress += (s, e) => OnKeyPress(e);
            c.KeyUp += (s, e) => OnKeyUp(e);
            c.PreviewKeyDown += (s, e) => OnPreviewKeyDown(e);
            c.Click += (s, e) => OnClick(e);
            c.DoubleClick += (s, e) => OnDoubleClick(e);
            c.MouseDown += (s, e) => OnMouseDown(e);
            c.MouseUp += (s, e) => OnMouseUp(e);
            c.MouseClick += (s, e) => OnMouseClick(e);
            c.MouseMove += (s, e) => OnMouseMove(e);
            c.GotFocus += (s, e) => { forwardingFocus = true; try { OnGotFocus(e); } finally { forwardingFocus = false; } };
            c.LostFocus += (s, e) => { forwardingFocus = true; try { OnLostFocus(e); } finally { forwardingFocus = false; } };
        }

        /// <summary>Focus given to the editor itself passes to its inner control; only the inner control's focus changes are raised.</summary>
        protected override void OnGotFocus(EventArgs e)
        {
            if (InnerControl == null || forwardingFocus) base.OnGotFocus(e);
            else if (!InnerControl.Focused) InnerControl.Focus();
        }
        protected override void OnLostFocus(EventArgs e) { if (InnerControl == null || forwardingFocus) base.OnLostFocus(e); }
        public new bool Focus() { return InnerControl != null ? InnerControl.Focus() : base.Focus(); }
        public new bool Focused => base.Focused || InnerControl != null && InnerControl.Focused;
        public bool ReadOnly { get => properties.ReadOnly; set => properties.ReadOnly = value; }

        /// <summary>The edited value; setting it raises EditValueChanging (which may cancel) and EditValueChanged.</summary>
        public virtual object EditValue
        {
            get => editValue;
            set => SetEditValue(value, true);
        }

        /// <summary>
        /// No EditValueChanging event is raised and the change cannot be refused in this stub;
        /// DevExpress raises EditValueChanging first, and a handler there can cancel the new value.
        /// </summary>
        protected bool SetEditValue(object value, bool updateDisplay)
        {
            if (value is DBNull) value = null;
            if (Equals(editValue, value)) { if (updateDisplay) UpdateDisplay(); return true; }
            editValue = value;
            if (updateDisplay) UpdateDisplay();
            IsModified = true;
            OnEditValueChanged();
            return true;
        }

        protected virtual void OnEditValueChanged() { EditValueChanged?.Invoke(this, EventArgs.Empty); properties.RaiseEditValueChanged(this, EventArgs.Empty); }
        /// <summary>Shows the current EditValue.</summary>
        protected virtual void UpdateDisplay() { Invalidate(); }
        protected virtual void OnPropertiesChanged() { ApplyAppearance(); UpdateDisplay(); }

        /// <summary>The text shown for the current value.</summary>
        public virtual string DisplayText => properties.GetDisplayText(editValue);

        protected virtual void ApplyAppearance()
        {
            var a = properties.Appearance;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty && (a.BackColor.A == 255 || GetStyle(ControlStyles.SupportsTransparentBackColor))) BackColor = a.BackColor;
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) ForeColor = a.ForeColor;
            if (a.Options.UseFont && a.Font != null) Font = a.Font;
        }

        public virtual void SelectAll() { }
        /// <summary>Processes a key as if it were pressed in the editor.</summary>
        public void SendKey(KeyEventArgs e) { OnKeyDown(e); }

        protected override void OnEnter(EventArgs e) { base.OnEnter(e); properties.RaiseEnter(this, e); ApplyFocusAppearance(true); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); properties.RaiseLeave(this, e); ApplyFocusAppearance(false); }
        protected override void OnClick(EventArgs e) { base.OnClick(e); properties.RaiseClick(this, e); }
        protected override void OnKeyPress(KeyPressEventArgs e) { base.OnKeyPress(e); if (!e.Handled) properties.RaiseKeyPress(this, e); }

        /// <summary>Moves to the next control on Enter when EnterMoveNextControl is set.</summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled) properties.RaiseKeyDown(this, e);
            if (!e.Handled && EnterMoveNextControl && e.KeyCode == Keys.Enter && !e.Control && !e.Alt)
            {
                var form = FindForm();
                if (form != null) { form.SelectNextControl(this, !e.Shift, true, true, true); e.Handled = true; }
            }
        }

        private Color savedBack = Color.Empty;
        protected virtual void ApplyFocusAppearance(bool focused)
        {
            var f = properties.AppearanceFocused;
            if (focused && f.Options.UseBackColor && !f.BackColor.IsEmpty) { savedBack = BackColor; SetEditorBackColor(f.BackColor); }
            else if (!focused && !savedBack.IsEmpty) { SetEditorBackColor(savedBack); savedBack = Color.Empty; }
        }
        protected virtual void SetEditorBackColor(Color c) { BackColor = c; }

    }

    /// <summary>A one-line text editor hosting a WinForms TextBox.</summary>
    public partial class TextEdit : BaseEdit
    {
        protected readonly TextBox box;
        private bool syncingText;

        public TextEdit()
        {
            box = CreateTextBox();
            box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            box.Dock = DockStyle.Fill;
            Controls.Add(box);
            SetStyle(ControlStyles.Selectable | ControlStyles.ContainerControl, true);
            box.TextChanged += (s, e) => OnBoxTextChanged();
            HookInner(box);
            Size = new Size(100, 20);
            ApplyProperties();
        }

        protected virtual TextBox CreateTextBox() { return new TextBox(); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTextEdit(); }
        public new RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)base.Properties;

        public override string Text { get => box.Text; set { box.Text = value ?? ""; } }
        public int SelectionStart { get => box.SelectionStart; set => box.SelectionStart = value; }
        public int SelectionLength { get => box.SelectionLength; set => box.SelectionLength = value; }
        public string SelectedText { get => box.SelectedText; set => box.SelectedText = value; }
        public void Select(int start, int length) { box.Select(start, length); }
        public new void Select() { box.Select(); }
        public override void SelectAll() { box.SelectAll(); }
        public override Color BackColor { get => base.BackColor; set { base.BackColor = value; if (box != null) box.BackColor = value; } }
        public override Color ForeColor { get => base.ForeColor; set { base.ForeColor = value; if (box != null) box.ForeColor = value; } }
        public override Font Font { get => base.Font; set { base.Font = value; if (box != null) box.Font = value; } }
        protected override void SetEditorBackColor(Color c) { box.BackColor = c; }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); box.Enabled = Enabled; }

        public override BorderStyles BorderStyle
        {
            get => base.BorderStyle;
            set { base.BorderStyle = value; box.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }

        protected override void OnPropertiesChanged() { ApplyProperties(); base.OnPropertiesChanged(); }

        /// <summary>Puts the settings on the TextBox.</summary>
        protected virtual void ApplyProperties()
        {
            var p = Properties;
            box.ReadOnly = p.ReadOnly;
            // A MaxLength of zero or less gives the TextBox 32767, so longer text is cut off; in
            // DevExpress a MaxLength of zero means there is no limit.
            box.MaxLength = p.MaxLength > 0 ? p.MaxLength : 32767;
            box.CharacterCasing = p.CharacterCasing;
            box.UseSystemPasswordChar = p.UseSystemPasswordChar;
            box.PasswordChar = p.UseSystemPasswordChar ? '\0' : p.PasswordChar;
            if (p.BorderStyle == BorderStyles.NoBorder) box.BorderStyle = System.Windows.Forms.BorderStyle.None;
            var h = p.Appearance.TextOptions.HAlignment;
            box.TextAlign = h == HorzAlignment.Center ? HorizontalAlignment.Center : h == HorzAlignment.Far ? HorizontalAlignment.Right : HorizontalAlignment.Left;
        }

        /// <summary>Typed text becomes the EditValue: a number under a numeric mask, a date under a date mask, else the text.</summary>
        protected virtual void OnBoxTextChanged()
        {
            if (syncingText) return;
            object v = ParseText(box.Text);
            settingValue = true;
            try { SetEditValue(v, false); } finally { settingValue = false; }
            OnTextChanged(EventArgs.Empty);
        }

        protected virtual object ParseText(string text)
        {
            var m = Properties.Mask;
            if (m.MaskType == MaskType.Numeric)
            {
                if (string.IsNullOrWhiteSpace(text)) return null;
                string t = text.Trim();
                var nf = CultureInfo.CurrentCulture.NumberFormat;
                t = t.Replace(nf.CurrencySymbol, "").Replace("%", "").Trim();
                if (decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, out var d)) return d;
                return text;
            }
            if (m.MaskType == MaskType.DateTime || m.MaskType == MaskType.DateTimeAdvancingCaret)
            {
                if (string.IsNullOrWhiteSpace(text)) return null;
                if (DateTime.TryParseExact(text, m.EditMask, CultureInfo.CurrentCulture, DateTimeStyles.None, out var dt)) return dt;
                if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out dt)) return dt;
                return text;
            }
            if (m.MaskType == MaskType.Simple || m.MaskType == MaskType.Regular) return Properties.Mask.SaveLiteral ? text : StripLiterals(text);
            return text;
        }

        private static string StripLiterals(string text)
        {
            var sb = new System.Text.StringBuilder();
            foreach (var c in text) if (char.IsLetterOrDigit(c)) sb.Append(c);
            return sb.ToString();
        }

        protected override void UpdateDisplay()
        {
            SetDisplayText(EditValue is string str ? str : EditValue == null ? "" : DisplayText);
        }

        /// <summary>Shows a text without turning it back into the EditValue.</summary>
        protected void SetDisplayText(string s)
        {
            if (box.Text == s) return;
            syncingText = true;
            try { box.Text = s; } finally { syncingText = false; }
            OnTextChanged(EventArgs.Empty);
        }

        /// <summary>Under a numeric mask, only digits, signs and separators are typed.</summary>
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            // Only the numeric mask filters keys, and only by checking the typed character;
            // DevExpress masks of every type, such as DateTime, RegEx and Simple, restrict what
            // can be typed.
            if (e.Handled || Properties.Mask.MaskType != MaskType.Numeric || char.IsControl(e.KeyChar)) return;
            var nf = CultureInfo.CurrentCulture.NumberFormat;
            string c = e.KeyChar.ToString();
            if (!char.IsDigit(e.KeyChar) && c != nf.NumberDecimalSeparator && c != nf.NegativeSign && c != nf.NumberGroupSeparator) e.Handled = true;
        }
    }

    /// <summary>A multi-line text editor.</summary>
    public partial class MemoEdit : TextEdit
    {
        public MemoEdit() { box.Multiline = true; box.AcceptsReturn = true; box.ScrollBars = ScrollBars.Vertical; box.WordWrap = true; Size = new Size(100, 96); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoEdit(); }
        public new RepositoryItemMemoEdit Properties => (RepositoryItemMemoEdit)base.Properties;
        public string[] Lines { get => box.Lines; set => box.Lines = value; }
        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            if (!(base.Properties is RepositoryItemMemoEdit p)) return;
            box.Multiline = true; box.ScrollBars = p.ScrollBars; box.WordWrap = p.WordWrap; box.AcceptsTab = p.AcceptsTab; box.AcceptsReturn = p.AcceptsReturn;
        }
    }

    /// <summary>A text editor with buttons at its side; clicking one raises ButtonClick.</summary>
    public partial class ButtonEdit : TextEdit
    {
        private readonly FlowLayoutPanel buttonPanel;

        public ButtonEdit()
        {
            buttonPanel = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, WrapContents = false, Margin = Padding.Empty, Padding = Padding.Empty };
            Controls.Add(buttonPanel);
            buttonPanel.BringToFront();
            box.BringToFront();
            RebuildButtons();
        }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemButtonEdit(); }
        public new RepositoryItemButtonEdit Properties => (RepositoryItemButtonEdit)base.Properties;
        public event ButtonPressedEventHandler ButtonClick;

        protected override void OnPropertiesChanged() { base.OnPropertiesChanged(); RebuildButtons(); }

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            if (!(base.Properties is RepositoryItemButtonEdit p)) return;
            box.Visible = p.TextEditStyle != TextEditStyles.HideTextEditor;
            if (p.TextEditStyle == TextEditStyles.DisableTextEditor) box.ReadOnly = true;
        }

        /// <summary>One small button per visible EditorButton.</summary>
        private void RebuildButtons()
        {
            if (buttonPanel == null) return;
            buttonPanel.SuspendLayout();
            foreach (Control c in buttonPanel.Controls) c.Dispose();
            buttonPanel.Controls.Clear();
            foreach (EditorButton eb in Properties.Buttons)
            {
                if (!eb.Visible) continue;
                var b = new Button { Text = eb.DisplayCaption, Image = eb.Image, Enabled = eb.Enabled, Tag = eb, Margin = Padding.Empty, FlatStyle = FlatStyle.Flat, TabStop = false, Height = Math.Max(16, Height) };
                b.Width = eb.Width > 0 ? eb.Width : (eb.Image != null ? eb.Image.Width + 8 : Math.Max(20, TextRenderer.MeasureText(b.Text, b.Font).Width + 8));
                b.FlatAppearance.BorderSize = 0;
                b.Click += (s, e) => PerformClick(eb);
                buttonPanel.Controls.Add(b);
            }
            buttonPanel.ResumeLayout();
        }

        /// <summary>Raises ButtonClick for a button as a click on it does.</summary>
        public void PerformClick(EditorButton button)
        {
            if (button == null || !button.Enabled) return;
            var e = new ButtonPressedEventArgs(button);
            button.RaiseClick();
            OnClickButton(e);
        }
        protected virtual void OnClickButton(ButtonPressedEventArgs e) { ButtonClick?.Invoke(this, e); Properties.RaiseButtonClick(this, e); }

        /// <summary>A button's shortcut key clicks it.</summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled) return;
            foreach (EditorButton b in Properties.Buttons)
                if (b.Visible && b.Enabled && b.Shortcut != null && b.Shortcut.Key != Keys.None && b.Shortcut.Key == e.KeyData) { PerformClick(b); e.Handled = true; return; }
        }
    }

    /// <summary>An editor with a drop-down: the default button opens it.</summary>
    public partial class PopupBaseEdit : ButtonEdit
    {
        protected ToolStripDropDown popup;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupBase(); }
        public new RepositoryItemPopupBase Properties => (RepositoryItemPopupBase)base.Properties;
        public bool IsPopupOpen => popup != null && popup.Visible;
        public event EventHandler Popup;

        protected override void OnClickButton(ButtonPressedEventArgs e)
        {
            base.OnClickButton(e);
            if (e.Button.Kind == ButtonPredefines.Combo || e.Button.Kind == ButtonPredefines.DropDown) { if (IsPopupOpen) ClosePopup(); else ShowPopup(); }
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled && (e.KeyCode == Keys.F4 || e.Alt && e.KeyCode == Keys.Down)) { ShowPopup(); e.Handled = true; }
        }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            if (Properties.TextEditStyle != TextEditStyles.Standard && Properties.ShowDropDown != ShowDropDown.Never && !IsPopupOpen) ShowPopup();
        }

        /// <summary>The control shown in the drop-down; null means no drop-down.</summary>
        protected virtual Control CreatePopupControl() { return null; }

        public virtual void ShowPopup()
        {
            if (Properties.ReadOnly || !Enabled) return;
            var content = CreatePopupControl();
            if (content == null) return;
            popup?.Dispose();
            popup = new ToolStripDropDown { AutoSize = true, Padding = Padding.Empty };
            var host = new ToolStripControlHost(content) { AutoSize = false, Size = content.Size, Margin = Padding.Empty, Padding = Padding.Empty };
            popup.Items.Add(host);
            Popup?.Invoke(this, EventArgs.Empty);
            popup.Show(this, new Point(0, Height));
        }

        /// <summary>Closes the drop-down; an accepted value becomes the EditValue.</summary>
        public virtual void ClosePopup() { ClosePopup(false, null); }
        /// <summary>
        /// No CloseUp or Closed event is raised, and an accepted value goes straight to EditValue;
        /// DevExpress raises CloseUp, whose handler can change or refuse the value, and then
        /// Closed.
        /// </summary>
        protected void ClosePopup(bool accept, object value)
        {
            popup?.Close();
            if (accept) EditValue = value;
        }
    }

    /// <summary>A text editor with a drop-down list of Properties.Items.</summary>
    public partial class ComboBoxEdit : PopupBaseEdit
    {
        private int lastIndex = -1;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemComboBox(); }
        public new RepositoryItemComboBox Properties => (RepositoryItemComboBox)base.Properties;
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;

        public int SelectedIndex
        {
            get => EditValue == null ? -1 : Properties.Items.IndexOf(EditValue);
            set
            {
                if (value < -1 || value >= Properties.Items.Count) throw new ArgumentOutOfRangeException(nameof(value));
                EditValue = value < 0 ? null : Properties.Items[value];
            }
        }
        public object SelectedItem
        {
            get { int i = SelectedIndex; return i < 0 ? null : Properties.Items[i]; }
            set => EditValue = value;
        }

        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            int i = SelectedIndex;
            if (i != lastIndex) { lastIndex = i; OnSelectedIndexChanged(EventArgs.Empty); }
        }
        protected virtual void OnSelectedIndexChanged(EventArgs e)
        {
            SelectedIndexChanged?.Invoke(this, e); SelectedValueChanged?.Invoke(this, e); Properties.RaiseSelectedIndexChanged(this, e);
        }

        protected override object ParseText(string text)
        {
            int i = Properties.Items.IndexOf(text);
            return i >= 0 ? Properties.Items[i] : base.ParseText(text);
        }

        protected override void UpdateDisplay()
        {
            if (EditValue != null && !(EditValue is string)) { SetDisplayText(DisplayText); return; }
            base.UpdateDisplay();
        }

        public override string DisplayText => EditValue == null ? "" : Properties.GetDisplayText(EditValue);

        protected override Control CreatePopupControl()
        {
            if (Properties.Items.Count == 0) return null;
            var list = new ListBox { IntegralHeight = false, BorderStyle = System.Windows.Forms.BorderStyle.None, Font = Font };
            foreach (var i in Properties.Items) list.Items.Add(i);
            list.SelectedIndex = SelectedIndex;
            list.Width = Math.Max(Width, 60);
            list.Height = Math.Min(Properties.Items.Count, Properties.DropDownRows) * list.ItemHeight + 4;
            list.MouseClick += (s, e) => { if (list.SelectedIndex >= 0) ClosePopup(true, Properties.Items[list.SelectedIndex]); };
            list.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter && list.SelectedIndex >= 0) ClosePopup(true, Properties.Items[list.SelectedIndex]);
                else if (e.KeyCode == Keys.Escape) ClosePopup(false, null);
            };
            return list;
        }

        /// <summary>Up/Down step through the items when the list is closed.</summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled || Properties.ReadOnly || Properties.Items.Count == 0 || e.Alt) return;
            if (e.KeyCode == Keys.Down) { SelectedIndex = Math.Min(Properties.Items.Count - 1, SelectedIndex + 1); e.Handled = true; }
            else if (e.KeyCode == Keys.Up) { SelectedIndex = Math.Max(0, SelectedIndex - 1); e.Handled = true; }
        }
    }

    /// <summary>An editor choosing a row of Properties.DataSource: EditValue is the ValueMember, the text the DisplayMember.</summary>
    public partial class LookUpEditBase : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEditBase(); }
        public new RepositoryItemLookUpEditBase Properties => (RepositoryItemLookUpEditBase)base.Properties;
        public override string DisplayText => Properties.GetDisplayText(EditValue);
        protected override void UpdateDisplay() { SetDisplayText(DisplayText); }
        /// <summary>Typed text picks the row whose display text it is.</summary>
        protected override object ParseText(string text)
        {
            if (string.IsNullOrEmpty(text)) return null;
            var v = Properties.GetKeyValueByDisplayText(text);
            return v ?? EditValue;
        }
    }

    public partial class LookUpEdit : LookUpEditBase
    {
        public LookUpEdit() { box.ReadOnly = false; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEdit(); }
        public new RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)base.Properties;

        /// <summary>The index of the chosen row in the data source.</summary>
        public int ItemIndex
        {
            get => EditValue == null ? -1 : Properties.GetDataSourceRowIndex(EditValue);
            set => EditValue = value < 0 ? null : Properties.GetKeyValue(value);
        }
        public object GetColumnValue(string fieldName) { return RepositoryItemLookUpEditBase.GetFieldValue(GetSelectedDataRow(), fieldName); }
        public object GetSelectedDataRow() { return EditValue == null ? null : Properties.GetDataSourceRowByKeyValue(EditValue); }

        protected override Control CreatePopupControl()
        {
            var rows = Properties.GetRows();
            var lv = new ListView { View = View.Details, FullRowSelect = true, HideSelection = false, MultiSelect = false, HeaderStyle = Properties.ShowHeader ? ColumnHeaderStyle.Nonclickable : ColumnHeaderStyle.None, Font = Font };
            var cols = new List<string>();
            foreach (LookUpColumnInfo c in Properties.Columns) if (c.Visible) { cols.Add(c.FieldName); lv.Columns.Add(c.Caption ?? c.FieldName, Math.Max(40, c.Width * 3)); }
            if (cols.Count == 0) { cols.Add(Properties.DisplayMember); lv.Columns.Add(Properties.DisplayMember, Math.Max(Width - 8, 60)); }
            for (int i = 0; i < rows.Count; i++)
            {
                var item = new ListViewItem(Convert.ToString(RepositoryItemLookUpEditBase.GetFieldValue(rows[i], cols[0]))) { Tag = i };
                for (int k = 1; k < cols.Count; k++) item.SubItems.Add(Convert.ToString(RepositoryItemLookUpEditBase.GetFieldValue(rows[i], cols[k])));
                lv.Items.Add(item);
            }
            int sel = ItemIndex; if (sel >= 0 && sel < lv.Items.Count) { lv.Items[sel].Selected = true; lv.Items[sel].EnsureVisible(); }
            lv.Width = Math.Max(Width, 120);
            lv.Height = Math.Min(Math.Max(rows.Count, 1), Properties.DropDownRows) * 18 + 28;
            lv.ItemActivate += (s, e) => { if (lv.SelectedItems.Count > 0) ClosePopup(true, Properties.GetKeyValue((int)lv.SelectedItems[0].Tag)); };
            lv.MouseClick += (s, e) => { var hit = lv.HitTest(e.Location); if (hit.Item != null) ClosePopup(true, Properties.GetKeyValue((int)hit.Item.Tag)); };
            return lv;
        }
    }

    /// <summary>A date editor with a calendar drop-down; EditValue is a DateTime or Nothing.</summary>
    public partial class DateEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemDateEdit(); }
        public new RepositoryItemDateEdit Properties => (RepositoryItemDateEdit)base.Properties;
        public DateTime DateTime
        {
            get => EditValue is DateTime d ? d : DateTime.MinValue;
            set => EditValue = value;
        }
        public override string DisplayText => Properties.GetDisplayText(EditValue);
        protected override object ParseText(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            string f = Properties.EffectiveFormat;
            if (f.Length > 1 && DateTime.TryParseExact(text, f, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)) return d;
            if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out d)) return d;
            return EditValue;
        }
        public override object EditValue
        {
            get => base.EditValue;
            set
            {
                if (value is string s && s.Length > 0) value = ParseText(s);
                if (value is DateTime d && d == Properties.NullDate && Properties.NullDate != DateTime.MinValue) value = null;
                base.EditValue = value;
            }
        }
        protected override void UpdateDisplay()
        {
            if (ContainsFocus && EditValue == null) return;
            SetDisplayText(DisplayText);
        }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); UpdateDisplay(); }
        protected override Control CreatePopupControl()
        {
            var cal = new MonthCalendar { MaxSelectionCount = 1 };
            if (EditValue is DateTime d) cal.SetDate(d);
            cal.DateSelected += (s, e) =>
            {
                var v = e.Start.Date;
                if (EditValue is DateTime old) v = v + old.TimeOfDay;
                ClosePopup(true, v);
            };
            return cal;
        }
    }

    /// <summary>A time editor; EditValue is a DateTime whose time of day is edited.</summary>
    public partial class TimeEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTimeEdit(); }
        public new RepositoryItemTimeEdit Properties => (RepositoryItemTimeEdit)base.Properties;
        public DateTime Time { get => EditValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        public override string DisplayText => Properties.GetDisplayText(EditValue);
        protected override object ParseText(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            if (DateTime.TryParseExact(text, Properties.EffectiveFormat, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)) return d;
            if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out d)) return d;
            return EditValue;
        }
        protected override void UpdateDisplay() { SetDisplayText(DisplayText); }
        /// <summary>The spin button adds a minute.</summary>
        protected override void OnClickButton(ButtonPressedEventArgs e)
        {
            // SpinUp and SpinDown always move the time by one minute here; DevExpress's TimeEdit
            // spins the part of the time (hours, minutes or seconds) under the caret.
            base.OnClickButton(e);
            if (e.Button.Kind == ButtonPredefines.SpinUp) Time = (EditValue is DateTime d ? d : DateTime.Today).AddMinutes(1);
            else if (e.Button.Kind == ButtonPredefines.SpinDown) Time = (EditValue is DateTime d2 ? d2 : DateTime.Today).AddMinutes(-1);
        }
    }

    /// <summary>A duration editor; EditValue is a TimeSpan.</summary>
    public partial class TimeSpanEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTimeSpanEdit(); }
        public new RepositoryItemTimeSpanEdit Properties => (RepositoryItemTimeSpanEdit)base.Properties;
        public TimeSpan TimeSpan { get => EditValue is TimeSpan t ? t : TimeSpan.Zero; set => EditValue = value; }
        protected override object ParseText(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            return TimeSpan.TryParse(text, CultureInfo.CurrentCulture, out var t) ? (object)t : EditValue;
        }
        public override string DisplayText => EditValue is TimeSpan t ? t.ToString(Properties.AllowEditDays ? @"d\.hh\:mm\:ss" : @"hh\:mm\:ss") : "";
        protected override void UpdateDisplay() { SetDisplayText(DisplayText); }
    }

    /// <summary>A number editor with up/down buttons; EditValue and Value are decimals.</summary>
    public partial class SpinEdit : ButtonEdit
    {
        public SpinEdit() { EditValue = 0m; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemSpinEdit(); }
        public new RepositoryItemSpinEdit Properties => (RepositoryItemSpinEdit)base.Properties;
        public decimal Value
        {
            get { try { return EditValue == null ? 0m : Convert.ToDecimal(EditValue, CultureInfo.CurrentCulture); } catch (FormatException) { return 0m; } }
            set => EditValue = Properties.Clamp(value);
        }
        public override object EditValue
        {
            get => base.EditValue;
            set
            {
                if (value != null && !(value is DBNull) && !(value is string && string.IsNullOrWhiteSpace((string)value)))
                {
                    try { var d = Properties.Clamp(Convert.ToDecimal(value, CultureInfo.CurrentCulture)); value = Properties.IsFloatValue ? d : Math.Truncate(d); }
                    catch (FormatException) { }
                }
                base.EditValue = value;
            }
        }
        protected override object ParseText(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            return decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, out var d) ? (object)(Properties.IsFloatValue ? d : Math.Truncate(d)) : EditValue;
        }
        protected override void OnClickButton(ButtonPressedEventArgs e)
        {
            base.OnClickButton(e);
            if (Properties.ReadOnly) return;
            if (e.Button.Kind == ButtonPredefines.SpinUp) Value += Properties.Increment;
            else if (e.Button.Kind == ButtonPredefines.SpinDown) Value -= Properties.Increment;
        }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled || Properties.ReadOnly) return;
            if (e.KeyCode == Keys.Up) { Value += Properties.Increment; e.Handled = true; }
            else if (e.KeyCode == Keys.Down) { Value -= Properties.Increment; e.Handled = true; }
        }
    }

    /// <summary>A check box; EditValue is ValueChecked or ValueUnchecked.</summary>
    public partial class CheckEdit : BaseEdit
    {
        protected readonly CheckBox check;
        private bool syncing;
        public CheckEdit()
        {
            check = new CheckBox { Dock = DockStyle.Fill, AutoSize = false, BackColor = Color.Transparent };
            Controls.Add(check);
            check.CheckStateChanged += (s, e) => { if (!syncing) EditValue = Properties.ValueFromCheckState(check.CheckState); };
            HookInner(check);
            Size = new Size(75, 20);
            base.EditValue = false;
            UpdateDisplay();
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckEdit(); }
        public new RepositoryItemCheckEdit Properties => (RepositoryItemCheckEdit)base.Properties;
        public event EventHandler CheckedChanged;
        public event EventHandler CheckStateChanged;
        public override string Text { get => Properties.Caption; set => Properties.Caption = value; }
        public bool Checked { get => CheckState == CheckState.Checked; set => CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
        public CheckState CheckState { get => Properties.CheckStateFromValue(EditValue); set => EditValue = Properties.ValueFromCheckState(value); }
        public override Color ForeColor { get => base.ForeColor; set { base.ForeColor = value; if (check != null) check.ForeColor = value; } }
        public override Font Font { get => base.Font; set { base.Font = value; if (check != null) check.Font = value; } }
        public override Color BackColor { get => base.BackColor; set { base.BackColor = value; } }

        private CheckState lastState = CheckState.Unchecked;
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            var s = CheckState;
            if (s == lastState) return;
            lastState = s;
            CheckedChanged?.Invoke(this, EventArgs.Empty);
            CheckStateChanged?.Invoke(this, EventArgs.Empty);
            Properties.RaiseCheckedChanged(this, EventArgs.Empty);
        }
        protected override void UpdateDisplay()
        {
            if (check == null) return;
            syncing = true;
            try
            {
                check.ThreeState = Properties.AllowGrayed;
                check.CheckState = CheckState;
                check.Text = Properties.Caption;
                check.AutoCheck = !Properties.ReadOnly;
                check.Appearance = System.Windows.Forms.Appearance.Normal;
            }
            finally { syncing = false; }
        }
    }

    /// <summary>An on/off switch; IsOn mirrors Checked.</summary>
    public partial class ToggleSwitch : CheckEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemToggleSwitch(); }
        public new RepositoryItemToggleSwitch Properties => (RepositoryItemToggleSwitch)base.Properties;
        public event EventHandler Toggled;
        public bool IsOn { get => Checked; set => Checked = value; }
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); Toggled?.Invoke(this, EventArgs.Empty); }
        protected override void UpdateDisplay()
        {
            base.UpdateDisplay();
            if (check == null) return;
            // The switch is a button-style WinForms CheckBox showing OnText or OffText; DevExpress
            // draws a sliding switch with the text beside it.
            check.Appearance = System.Windows.Forms.Appearance.Button;
            check.Text = Properties.ShowText ? (Checked ? Properties.OnText : Properties.OffText) : "";
        }
    }

    /// <summary>A set of radio buttons; EditValue is the chosen item's value.</summary>
    public partial class RadioGroup : BaseEdit
    {
        private readonly FlowLayoutPanel panel;
        private bool building;
        private int lastIndex = -1;
        public RadioGroup()
        {
            panel = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, WrapContents = true, BackColor = Color.Transparent };
            Controls.Add(panel);
            Size = new Size(100, 96);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemRadioGroup(); }
        public new RepositoryItemRadioGroup Properties => (RepositoryItemRadioGroup)base.Properties;
        public event EventHandler SelectedIndexChanged;
        public int SelectedIndex
        {
            get => Properties.Items.GetItemIndexByValue(EditValue);
            set => EditValue = value < 0 || value >= Properties.Items.Count ? null : Properties.Items[value].Value;
        }
        protected override void OnPropertiesChanged() { base.OnPropertiesChanged(); Rebuild(); }
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            int i = SelectedIndex;
            if (i != lastIndex) { lastIndex = i; SelectedIndexChanged?.Invoke(this, EventArgs.Empty); Properties.RaiseSelectedIndexChanged(this, EventArgs.Empty); }
        }
        private void Rebuild()
        {
            if (panel == null) return;
            building = true;
            panel.SuspendLayout();
            panel.Controls.Clear();
            var items = Properties.Items;
            panel.FlowDirection = Properties.ItemsLayout == RadioGroupItemsLayout.Flow ? FlowDirection.LeftToRight : FlowDirection.TopDown;
            // Properties.Columns does not shape the layout here, because items only flow top-down
            // or left-to-right in the panel; DevExpress lays them out in that many columns.
            int cols = Properties.Columns > 0 ? Properties.Columns : items.Count;
            for (int i = 0; i < items.Count; i++)
            {
                var it = items[i];
                var rb = new RadioButton { Text = it.Description, Tag = it, Enabled = it.Enabled && !Properties.ReadOnly, AutoSize = true, Font = Font, ForeColor = ForeColor };
                rb.Checked = SelectedIndex == i;
                rb.CheckedChanged += (s, e) => { if (!building && rb.Checked) EditValue = ((RadioGroupItem)rb.Tag).Value; };
                panel.Controls.Add(rb);
            }
            panel.ResumeLayout();
            building = false;
        }
        protected override void UpdateDisplay()
        {
            if (panel == null) return;
            building = true;
            int sel = SelectedIndex;
            for (int i = 0; i < panel.Controls.Count; i++) ((RadioButton)panel.Controls[i]).Checked = i == sel;
            building = false;
        }
    }

    /// <summary>A picture editor; EditValue is the image (or its bytes).</summary>
    public partial class PictureEdit : BaseEdit
    {
        private readonly PictureBox picture;
        public PictureEdit()
        {
            picture = new PictureBox { Dock = DockStyle.Fill, SizeMode = PictureBoxSizeMode.Normal };
            Controls.Add(picture);
            picture.Click += (s, e) => OnClick(e);
            picture.DoubleClick += (s, e) => OnDoubleClick(e);
            picture.MouseDown += (s, e) => OnMouseDown(e);
            picture.MouseUp += (s, e) => OnMouseUp(e);
            picture.LoadCompleted += (s, e) => { LoadInProgress = false; if (e.Error == null && picture.Image != null) SetEditValue(picture.Image, false); };
            Size = new Size(100, 96);
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPictureEdit(); }
        public new RepositoryItemPictureEdit Properties => (RepositoryItemPictureEdit)base.Properties;
        public bool LoadInProgress { get; private set; }
        public Image Image { get => EditValue as Image ?? (EditValue is byte[] ? picture.Image : null); set => EditValue = value; }
        public override object EditValue
        {
            get => base.EditValue;
            set { base.EditValue = value; }
        }
        protected override void UpdateDisplay()
        {
            if (picture == null) return;
            object v = EditValue;
            if (v is Image img) picture.Image = img;
            else if (v is byte[] bytes && bytes.Length > 0)
            {
                try { picture.Image = Image.FromStream(new System.IO.MemoryStream(bytes)); } catch (ArgumentException) { picture.Image = null; }
            }
            else picture.Image = null;
            ApplySizeMode();
        }
        protected override void OnPropertiesChanged() { base.OnPropertiesChanged(); ApplySizeMode(); }
        private void ApplySizeMode()
        {
            if (picture == null) return;
            switch (Properties.SizeMode)
            {
                // StretchHorizontal and StretchVertical stretch the image both ways here; in
                // DevExpress each one stretches it only along its own direction.
                case PictureSizeMode.Stretch: case PictureSizeMode.StretchHorizontal: case PictureSizeMode.StretchVertical: picture.SizeMode = PictureBoxSizeMode.StretchImage; break;
                case PictureSizeMode.Zoom: picture.SizeMode = PictureBoxSizeMode.Zoom; break;
                case PictureSizeMode.Squeeze:
                    var i = picture.Image;
                    picture.SizeMode = i != null && (i.Width > picture.Width || i.Height > picture.Height) ? PictureBoxSizeMode.Zoom : PictureBoxSizeMode.CenterImage; break;
                default: picture.SizeMode = PictureBoxSizeMode.Normal; break;
            }
        }
        /// <summary>Loads the image at a path or URL in the background.</summary>
        public void LoadAsync(string url) { LoadInProgress = true; picture.LoadAsync(url); }
        /// <summary>Asks for an image file and shows it.</summary>
        public void LoadImage()
        {
            using (var d = new OpenFileDialog { Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|All|*.*" })
                if (d.ShowDialog(this) == DialogResult.OK) EditValue = Image.FromFile(d.FileName);
        }
    }

    /// <summary>A progress bar; EditValue and Position are the current value.</summary>
    public partial class BaseProgressBarControl : BaseEdit
    {
        protected readonly ProgressBar bar;
        public BaseProgressBarControl() { bar = new ProgressBar { Dock = DockStyle.Fill }; Controls.Add(bar); Size = new Size(150, 18); }
    }

    public partial class ProgressBarControl : BaseProgressBarControl
    {
        public ProgressBarControl() { base.EditValue = 0; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemProgressBar(); }
        public new RepositoryItemProgressBar Properties => (RepositoryItemProgressBar)base.Properties;
        public int Position { get => EditValue == null ? 0 : Convert.ToInt32(EditValue); set => EditValue = Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, value)); }
        public void Increment(int value) { Position += value; }
        public void PerformStep() { Position += Properties.Step; }
        protected override void UpdateDisplay()
        {
            if (bar == null) return;
            bar.Minimum = Math.Min(Properties.Minimum, Properties.Maximum); bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum);
            bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, Position));
        }
    }

    /// <summary>A colour editor; EditValue is a Color.</summary>
    public partial class ColorEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemColorEdit(); }
        public new RepositoryItemColorEdit Properties => (RepositoryItemColorEdit)base.Properties;
        public Color Color { get => EditValue is Color c ? c : Color.Empty; set => EditValue = value; }
        /// <summary>
        /// This opens a modal ColorDialog and skips the Popup event and the ReadOnly and Enabled
        /// checks of the base ShowPopup; DevExpress's ColorEdit shows a drop-down palette instead.
        /// </summary>
        public override void ShowPopup()
        {
            using (var d = new ColorDialog { Color = Color })
                if (d.ShowDialog(this) == DialogResult.OK) ClosePopup(true, d.Color);
        }
    }

    /// <summary>A drop-down of check boxes; EditValue is the checked values joined by SeparatorChar.</summary>
    public partial class CheckedComboBoxEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckedComboBoxEdit(); }
        public new RepositoryItemCheckedComboBoxEdit Properties => (RepositoryItemCheckedComboBoxEdit)base.Properties;
        public void SetEditValue(object value) { EditValue = value; }
        public void RefreshEditValue() { EditValue = Properties.GetCheckedValuesText(); }
        public override object EditValue
        {
            get => base.EditValue;
            set { Properties.SetCheckedValues(Convert.ToString(value)); base.EditValue = value; }
        }
        protected override Control CreatePopupControl()
        {
            var list = new CheckedListBox { CheckOnClick = true, BorderStyle = System.Windows.Forms.BorderStyle.None, Width = Math.Max(Width, 100), IntegralHeight = false };
            foreach (CheckedListBoxItem i in Properties.Items) list.Items.Add(i, i.CheckState);
            list.Height = Math.Min(Math.Max(1, Properties.Items.Count), Properties.DropDownRows) * list.ItemHeight + 6;
            list.ItemCheck += (s, e) => { ((CheckedListBoxItem)list.Items[e.Index]).CheckState = e.NewValue; BeginInvoke(new Action(RefreshEditValue)); };
            return list;
        }
    }

    // ---------------- lists ----------------

    /// <summary>A list box of items or of a bound data source.</summary>
    public partial class BaseListBoxControl : BaseStyleControl
    {
        protected readonly ListBox list;
        public BaseListBoxControl()
        {
            list = CreateList();
            list.Dock = DockStyle.Fill; list.IntegralHeight = false;
            Controls.Add(list);
            list.SelectedIndexChanged += (s, e) => { SelectedIndexChanged?.Invoke(this, e); SelectedValueChanged?.Invoke(this, e); };
            list.Click += (s, e) => OnClick(e);
            list.DoubleClick += (s, e) => OnDoubleClick(e);
            list.MouseDown += (s, e) => OnMouseDown(e);
            list.MouseUp += (s, e) => OnMouseUp(e);
            list.MouseDoubleClick += (s, e) => OnMouseDoubleClick(e);
            list.KeyDown += (s, e) => OnKeyDown(e);
            list.KeyPress += (s, e) => OnKeyPress(e);
            Size = new Size(120, 95);
        }
        protected virtual ListBox CreateList() { return new ListBox(); }
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        public int SelectedIndex { get => list.SelectedIndex; set => list.SelectedIndex = value; }
        public object SelectedItem { get => list.SelectedItem; set => list.SelectedItem = value; }
        public object SelectedValue { get => list.SelectedValue ?? (list.SelectedItem is ListBoxItem i ? i.Value : list.SelectedItem); set => list.SelectedValue = value; }
        public object DataSource { get => list.DataSource; set => list.DataSource = value; }
        public string DisplayMember { get => list.DisplayMember; set => list.DisplayMember = value; }
        public string ValueMember { get => list.ValueMember; set => list.ValueMember = value; }
        public bool HorizontalScrollbar { get => list.HorizontalScrollbar; set => list.HorizontalScrollbar = value; }
        public override Font Font { get => base.Font; set { base.Font = value; if (list != null) list.Font = value; } }
        public override Color BackColor { get => base.BackColor; set { base.BackColor = value; if (list != null) list.BackColor = value; } }
        public override Color ForeColor { get => base.ForeColor; set { base.ForeColor = value; if (list != null) list.ForeColor = value; } }
    }

    public partial class ListBoxControl : BaseListBoxControl
    {
        public ListBox.ObjectCollection Items => list.Items;
    }

    /// <summary>A list of check boxes; Items are CheckedListBoxItems.</summary>
    public partial class CheckedListBoxControl : BaseListBoxControl
    {
        private bool syncing;
        public CheckedListBoxControl()
        {
            Items.CollectionChanged += (s, e) => Rebuild();
            Checked.ItemCheck += (s, e) =>
            {
                if (syncing || e.Index < 0 || e.Index >= Items.Count) return;
                Items[e.Index].CheckState = e.NewValue;
                BeginInvokeSafe(() => ItemCheck?.Invoke(this, new DevExpress.XtraEditors.Controls.ItemCheckEventArgs(e.Index, e.NewValue)));
            };
        }
        protected override ListBox CreateList() { return new CheckedListBox { CheckOnClick = false }; }
        private CheckedListBox Checked => (CheckedListBox)list;
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
        public event DevExpress.XtraEditors.Controls.ItemCheckEventHandler ItemCheck;
        public bool CheckOnClick { get => Checked.CheckOnClick; set => Checked.CheckOnClick = value; }
        private void Rebuild()
        {
            syncing = true;
            try
            {
                list.BeginUpdate(); Checked.Items.Clear();
                foreach (CheckedListBoxItem i in Items) Checked.Items.Add(i, i.CheckState);
                list.EndUpdate();
            }
            finally { syncing = false; }
        }
        private void BeginInvokeSafe(Action a) { if (IsHandleCreated) BeginInvoke(a); else a(); }
    }

    // ---------------- containers ----------------

    /// <summary>A panel with a DevExpress border style and appearance.</summary>
    public partial class PanelControl : Panel, ISupportInitialize
    {
        private BorderStyles borderStyle;
        public PanelControl() { Appearance.Changed += (s, e) => ApplyAppearance(); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public new BorderStyles BorderStyle { get => borderStyle; set { borderStyle = value; Invalidate(); } }
        public bool AllowTouchScroll { get; set; }
        public Image ContentImage { get; set; }
        public ContentAlignment ContentImageAlignment { get; set; } = ContentAlignment.MiddleCenter;
        public object MenuManager { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
        protected virtual void ApplyAppearance()
        {
            if (Appearance.Options.UseBackColor && !Appearance.BackColor.IsEmpty) BackColor = Appearance.BackColor;
            if (Appearance.Options.UseForeColor && !Appearance.ForeColor.IsEmpty) ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) Font = Appearance.Font;
            Invalidate();
        }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (ContentImage != null)
            {
                var r = ClientRectangle; var s = ContentImage.Size;
                int x = r.Left + (r.Width - s.Width) / 2, y = r.Top + (r.Height - s.Height) / 2;
                e.Graphics.DrawImage(ContentImage, x, y, s.Width, s.Height);
            }
            if (borderStyle != BorderStyles.NoBorder)
            {
                var rc = ClientRectangle; rc.Width -= 1; rc.Height -= 1;
                using (var p = new Pen(Appearance.BorderColor.IsEmpty ? SystemColors.ControlDark : Appearance.BorderColor)) e.Graphics.DrawRectangle(p, rc);
            }
        }
    }

    /// <summary>The buttons in a group's or tab group's caption bar.</summary>
    public partial class BaseButtonCollection : List<DevExpress.XtraEditors.ButtonPanel.IBaseButton>
    {
        public void AddRange(DevExpress.XtraEditors.ButtonPanel.IBaseButton[] items) { base.AddRange(items); }
    }

    /// <summary>A panel with a caption bar.</summary>
    public partial class GroupControl : PanelControl
    {
        private bool showCaption = true;
        public GroupControl() { base.Padding = new Padding(2, 22, 2, 2); AppearanceCaption.Changed += (s, e) => Invalidate(); }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public GroupCaptionImageOptions CaptionImageOptions { get; } = new GroupCaptionImageOptions();
        /// <summary>
        /// Stored only: no header buttons are drawn in the caption bar here, while DevExpress draws
        /// them there.
        /// </summary>
        public BaseButtonCollection CustomHeaderButtons { get; } = new BaseButtonCollection();
        public GroupElementLocation CustomHeaderButtonsLocation { get; set; }
        public GroupStyle GroupStyle { get; set; }
        public bool ShowCaption { get => showCaption; set { showCaption = value; base.Padding = value ? new Padding(2, 22, 2, 2) : new Padding(2); Invalidate(); } }
        public string Caption { get => Text; set => Text = value; }
        [Browsable(true)] public override string Text { get => base.Text; set { base.Text = value; Invalidate(); } }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!showCaption) return;
            var r = new Rectangle(0, 0, Width, 21);
            using (var b = new SolidBrush(AppearanceCaption.BackColor.IsEmpty ? SystemColors.ControlLight : AppearanceCaption.BackColor)) e.Graphics.FillRectangle(b, r);
            var img = CaptionImageOptions.Image;
            int x = 4;
            if (img != null) { e.Graphics.DrawImage(img, x, (r.Height - img.Height) / 2, img.Width, img.Height); x += img.Width + 4; }
            TextRenderer.DrawText(e.Graphics, Text, AppearanceCaption.Font ?? Font, new Rectangle(x, 0, Width - x, 21),
                AppearanceCaption.ForeColor.IsEmpty ? ForeColor : AppearanceCaption.ForeColor, AppearanceCaption.TextOptions.ToFormatFlags());
        }
    }

    /// <summary>A panel that scrolls its content.</summary>
    public partial class XtraScrollableControl : ScrollableControl
    {
        public XtraScrollableControl() { AutoScroll = true; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
    }

    /// <summary>A horizontal line that separates controls.</summary>
    public partial class SeparatorControl : BaseControl
    {
        public SeparatorControl() { SetStyle(ControlStyles.Selectable, false); TabStop = false; Padding = new Padding(9); Size = new Size(200, 20); }
        public Color LineColor { get; set; }
        public int LineThickness { get; set; } = 1;
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var p = new Pen(LineColor.IsEmpty ? SystemColors.ControlDark : LineColor, Math.Max(1, LineThickness)) { DashStyle = LineStyle })
                e.Graphics.DrawLine(p, Padding.Left, Height / 2, Width - Padding.Right, Height / 2);
        }
    }

    /// <summary>A vertical scroll bar.</summary>
    public partial class VScrollBar : System.Windows.Forms.VScrollBar
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public bool ScrollBarAutoSize { get; set; }
    }

}

namespace DevExpress.XtraEditors.Controls
{
    public partial class ItemCheckEventArgs : EventArgs
    {
        public ItemCheckEventArgs(int index, CheckState state) { Index = index; State = state; }
        public int Index { get; private set; }
        public CheckState State { get; private set; }
    }
    public delegate void ItemCheckEventHandler(object sender, ItemCheckEventArgs e);
}

namespace DevExpress.XtraEditors.ViewInfo
{
    /// <summary>Layout facts of an editor drawn in a cell: its bounds, value and text.</summary>
    public partial class BaseEditViewInfo
    {
        public BaseEditViewInfo(DevExpress.XtraEditors.Repository.RepositoryItem item) { Item = item; }
        public DevExpress.XtraEditors.Repository.RepositoryItem Item { get; private set; }
        public Rectangle Bounds { get; set; }
        public string DisplayText { get; set; }
        public object EditValue { get; set; }
        public virtual void CalcViewInfo() { }
    }

    /// <summary>A text editor's layout: an optional context image at the left, the text after it.</summary>
    public partial class TextEditViewInfo : BaseEditViewInfo
    {
        public TextEditViewInfo(DevExpress.XtraEditors.Repository.RepositoryItem item) : base(item) { }
        public Image ContextImage { get; set; }
        public Rectangle ContextImageBounds { get; private set; }
        public Rectangle MaskBoxRect { get; set; }
        public override void CalcViewInfo()
        {
            var b = Bounds;
            if (ContextImage == null) { ContextImageBounds = Rectangle.Empty; MaskBoxRect = b; return; }
            int w = Math.Min(ContextImage.Width, b.Height), h = Math.Min(ContextImage.Height, b.Height);
            ContextImageBounds = new Rectangle(b.X + 2, b.Y + (b.Height - h) / 2, w, h);
            MaskBoxRect = new Rectangle(b.X + w + 6, b.Y, Math.Max(0, b.Width - w - 6), b.Height);
        }
    }
}
