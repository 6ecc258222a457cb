// Stand-in for DevExpress.XtraBars.Alerter: an alert control that shows its messages in small pop-up windows near the screen's corner.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertButtonStyle { Button, CheckButton }

    public delegate void AlertClickEventHandler(object sender, AlertClickEventArgs e);
    public delegate void AlertButtonClickEventHandler(object sender, AlertButtonClickEventArgs e);
    public delegate void AlertFormClosingEventHandler(object sender, AlertFormClosingEventArgs e);

    /// <summary>What one alert shows.</summary>
    public partial class AlertInfo
    {
        public AlertInfo(string caption, string text) : this(caption, text, "", null, null) { }
        public AlertInfo(string caption, string text, string hotTrackedText, Image image, object tag)
        {
            Caption = caption; Text = text; HotTrackedText = hotTrackedText; Image = image; Tag = tag;
        }
        public string Caption { get; set; }
        public string Text { get; set; }
        public string HotTrackedText { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
    }

    public partial class AlertFormEventArgs : EventArgs
    {
        public AlertFormEventArgs(AlertForm form) { AlertForm = form; }
        public AlertForm AlertForm { get; private set; }
    }

    public partial class AlertClickEventArgs : AlertFormEventArgs
    {
        public AlertClickEventArgs(AlertInfo info, AlertForm form) : base(form) { Info = info; }
        public AlertInfo Info { get; private set; }
    }

    public partial class AlertButtonClickEventArgs : AlertClickEventArgs
    {
        public AlertButtonClickEventArgs(AlertButton button, AlertInfo info, AlertForm form) : base(info, form) { Button = button; }
        public AlertButton Button { get; private set; }
        public string ButtonName => Button.Name;
    }

    public partial class AlertFormClosingEventArgs : AlertFormEventArgs
    {
        public AlertFormClosingEventArgs(AlertForm form, CloseReason reason) : base(form) { CloseReason = reason; }
        public CloseReason CloseReason { get; private set; }
        public bool Cancel { get; set; }
    }

    /// <summary>A button shown on every alert window of its control.</summary>
    public partial class AlertButton
    {
        public AlertButton() { }
        public AlertButton(Image image) { Image = image; }
        public AlertButton(Image image, AlertButtonStyle style) { Image = image; Style = style; }
        public string Name { get; set; } = "";
        public string Hint { get; set; } = "";
        public Image Image { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public bool Down { get; set; }
        public AlertButtonStyle Style { get; set; }
        public object Tag { get; set; }
    }

    public partial class AlertButtonCollection : CollectionBase
    {
        public AlertButton this[int index] => (AlertButton)List[index];
        public AlertButton this[string name] { get { foreach (AlertButton b in List) if (b.Name == name) return b; return null; } }
        public int Add(AlertButton button) { return List.Add(button); }
        public void AddRange(AlertButton[] buttons) { foreach (var b in buttons) List.Add(b); }
        public void Remove(AlertButton button) { List.Remove(button); }
    }

    /// <summary>The pop-up window of one alert: caption, image, text and the control's visible buttons.</summary>
    public partial class AlertForm : Form
    {
        private readonly AlertControl owner;
        private readonly Timer closeTimer = new Timer();
        private CloseReason reason = CloseReason.UserClosing;

        internal AlertForm(AlertControl owner, AlertInfo info)
        {
            this.owner = owner;
            Info = info;
            FormBorderStyle = FormBorderStyle.FixedToolWindow;
            ShowInTaskbar = false;
            TopMost = true;
            StartPosition = FormStartPosition.Manual;
            Size = new Size(340, 130);
            Text = info.Caption;
            var pic = new PictureBox { Image = info.Image, Dock = DockStyle.Left, Width = info.Image != null ? Math.Min(64, info.Image.Width + 8) : 0, SizeMode = PictureBoxSizeMode.CenterImage };
            var text = new Label { Text = info.Text, Dock = DockStyle.Fill, Padding = new Padding(6), Cursor = Cursors.Hand };
            var bar = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 32, FlowDirection = FlowDirection.RightToLeft };
            foreach (AlertButton b in owner.Buttons)
            {
                if (!b.Visible) continue;
                var btn = b;
                var c = new Button { Image = b.Image, Size = new Size(30, 28), Enabled = b.Enabled, FlatStyle = FlatStyle.Flat, Text = b.Image == null ? b.Name : "" };
                new ToolTip().SetToolTip(c, b.Hint);
                c.Click += (s, e) => owner.RaiseButtonClick(btn, this);
                bar.Controls.Add(c);
            }
            Controls.Add(text);
            Controls.Add(pic);
            Controls.Add(bar);
            if (!string.IsNullOrEmpty(info.HotTrackedText))
            {
                text.MouseEnter += (s, e) => text.Text = info.HotTrackedText;
                text.MouseLeave += (s, e) => text.Text = info.Text;
            }
            text.Click += (s, e) => owner.RaiseAlertClick(this);
            pic.Click += (s, e) => owner.RaiseAlertClick(this);
            // Every window closes after a fixed 7000 milliseconds. The public AlertControl has a
            // settable AutoFormDelay property for this instead.
            closeTimer.Interval = AlertControl.AutoFormDelay;
            closeTimer.Tick += (s, e) => { closeTimer.Stop(); reason = CloseReason.None; Close(); };
        }

        public AlertInfo Info { get; private set; }

        protected override void OnShown(EventArgs e)
        {
            base.OnShown(e);
            closeTimer.Start();
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            base.OnFormClosing(e);
            var args = new AlertFormClosingEventArgs(this, reason);
            owner.RaiseFormClosing(args);
            e.Cancel = args.Cancel;
            reason = CloseReason.UserClosing;
        }

        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            closeTimer.Dispose();
            owner.FormClosed(this);
            base.OnFormClosed(e);
        }
    }

    /// <summary>Shows alerts; each Show opens an alert window until it times out or is closed.</summary>
    public partial class AlertControl : Component
    {
        private readonly List<AlertForm> forms = new List<AlertForm>();

        public AlertControl() { Buttons = new AlertButtonCollection(); }
        public AlertControl(IContainer container) : this() { container?.Add(this); }

        public event AlertClickEventHandler AlertClick;
        public event AlertButtonClickEventHandler ButtonClick;
        public event AlertFormClosingEventHandler FormClosing;

        public AlertButtonCollection Buttons { get; private set; }
        /// <summary>The alert windows open now.</summary>
        public IList<AlertForm> AlertFormList => forms.AsReadOnly();
        /// <summary>How long an alert window stays open, in milliseconds.</summary>
        internal const int AutoFormDelay = 7000;

        public void Show(Form owner, string caption, string text) { Show(owner, new AlertInfo(caption, text)); }
        public void Show(Form owner, string caption, string text, Image image) { Show(owner, new AlertInfo(caption, text, "", image, null)); }
        public void Show(Form owner, string caption, string text, string hotTrackedText) { Show(owner, new AlertInfo(caption, text, hotTrackedText, null, null)); }
        public void Show(Form owner, string caption, string text, string hotTrackedText, Image image) { Show(owner, new AlertInfo(caption, text, hotTrackedText, image, null)); }
        public void Show(Form owner, string caption, string text, string hotTrackedText, Image image, object tag) { Show(owner, new AlertInfo(caption, text, hotTrackedText, image, tag)); }

        /// <summary>Opens an alert window in the screen's bottom-right corner, above the ones already open.</summary>
        public void Show(Form owner, AlertInfo info)
        {
            var form = new AlertForm(this, info);
            var area = (owner != null ? Screen.FromControl(owner) : Screen.PrimaryScreen).WorkingArea;
            int offset = forms.Count * (form.Height + 4);
            // Windows always open at the bottom right, stacked by the count of open windows with 4
            // pixels between them. With two windows open at height 130, the new one sits 268
            // pixels higher. The public control takes the corner from its FormLocation property.
            form.Location = new Point(area.Right - form.Width - 8, area.Bottom - form.Height - 8 - offset);
            forms.Add(form);
            form.Show();
        }

        internal void RaiseAlertClick(AlertForm form) { AlertClick?.Invoke(this, new AlertClickEventArgs(form.Info, form)); }
        internal void RaiseButtonClick(AlertButton button, AlertForm form)
        {
            if (button.Style == AlertButtonStyle.CheckButton) button.Down = !button.Down;
            ButtonClick?.Invoke(this, new AlertButtonClickEventArgs(button, form.Info, form));
        }
        internal void RaiseFormClosing(AlertFormClosingEventArgs e) { FormClosing?.Invoke(this, e); }
        internal void FormClosed(AlertForm form) { forms.Remove(form); }

        protected override void Dispose(bool disposing)
        {
            if (disposing) foreach (var f in forms.ToArray()) f.Close();
            base.Dispose(disposing);
        }
    }
}
