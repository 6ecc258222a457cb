// Stand-in for DevExpress XtraForm, XtraUserControl, XtraMessageBox, the Xtra file dialogs, the camera dialog and the wait-form progress panel.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{

    /// <summary>A form with DevExpress look settings.</summary>
    public partial class XtraForm : Form
    {
        public XtraForm() { Appearance.Changed += (s, e) => ApplyAppearance(); }

        /// <summary>
        /// Shown modal; when it ends the forms it disabled are enabled again, whether it was closed or hidden (the programs hide
        /// their dialogs to show them again): Mono's Form gives them back only when the dialog closes.
        /// </summary>
        public new DialogResult ShowDialog() { return ShowDialog(null); }
        public new DialogResult ShowDialog(IWin32Window owner)
        {
            var ativos = new List<Form>();
            foreach (Form f in Application.OpenForms) if (f != this && f.Enabled) ativos.Add(f);
            try { return base.ShowDialog(owner); }
            finally { foreach (var f in ativos) if (!f.IsDisposed) f.Enabled = true; }
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        /// <summary>
        /// LookAndFeel and the border settings below are only stored, and no skin is painted from
        /// them. DevExpress XtraForm draws its frame, glass and glow from these settings.
        /// </summary>
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public FormBorderEffect FormBorderEffect { get; set; }
        public DefaultBoolean AllowFormGlass { get; set; }
        public Color ActiveGlowColor { get; set; }
        public Color InactiveGlowColor { get; set; }
        /// <summary>The form's background image and its layout, as the designer stores them.</summary>
        public Image BackgroundImageStore { get => BackgroundImage; set => BackgroundImage = value; }
        public ImageLayout BackgroundImageLayoutStore { get => BackgroundImageLayout; set => BackgroundImageLayout = value; }
        private void ApplyAppearance()
        {
            if (Appearance.Options.UseBackColor && !Appearance.BackColor.IsEmpty) BackColor = Appearance.BackColor;
            if (Appearance.Options.UseForeColor && !Appearance.ForeColor.IsEmpty) ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) Font = Appearance.Font;
        }
    }

    /// <summary>A user control with DevExpress look settings.</summary>
    public partial class XtraUserControl : UserControl
    {
        public XtraUserControl() { Appearance.Changed += (s, e) => ApplyAppearance(); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        private void ApplyAppearance()
        {
            if (Appearance.Options.UseBackColor && !Appearance.BackColor.IsEmpty) BackColor = Appearance.BackColor;
            if (Appearance.Options.UseForeColor && !Appearance.ForeColor.IsEmpty) ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseFont && Appearance.Font != null) Font = Appearance.Font;
        }
    }

    public partial class AutoCloseOptions
    {
        /// <summary>Milliseconds before the default button is pressed; 0 or less never.</summary>
        public int Delay { get; set; }
        public bool ShowTimerOnDefaultButton { get; set; }
    }

    /// <summary>The settings of a message box: caption, text, buttons, default button and auto-close.</summary>
    public partial class XtraMessageBoxArgs
    {
        public XtraMessageBoxArgs() { }
        public XtraMessageBoxArgs(IWin32Window owner, string text, string caption, DialogResult[] buttons, Icon icon, int defaultButtonIndex)
        { Owner = owner; Text = text; Caption = caption; Buttons = buttons; Icon = icon; DefaultButtonIndex = defaultButtonIndex; }
        public IWin32Window Owner { get; set; }
        public string Text { get; set; } = "";
        public string Caption { get; set; } = "";
        public DialogResult[] Buttons { get; set; } = { DialogResult.OK };
        public Icon Icon { get; set; }
        public int DefaultButtonIndex { get; set; }
        public bool AllowHtmlText { get; set; }
        public AutoCloseOptions AutoCloseOptions { get; } = new AutoCloseOptions();
    }

    /// <summary>Shows a message box and returns the button the user pressed.</summary>
    public static partial class XtraMessageBox
    {

        /// <summary>
        /// Each of these overloads passes straight to the WinForms MessageBox, so the user sees the
        /// system box. DevExpress shows its own skinned message form instead.
        /// </summary>
        public static DialogResult Show(string text) { return MessageBox.Show(text); }
        public static DialogResult Show(string text, string caption) { return MessageBox.Show(text, caption); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(text, caption, buttons); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(text, caption, buttons, icon); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton) { return MessageBox.Show(text, caption, buttons, icon, defaultButton); }
        public static DialogResult Show(IWin32Window owner, string text) { return MessageBox.Show(owner, text); }
        public static DialogResult Show(IWin32Window owner, string text, string caption) { return MessageBox.Show(owner, text, caption); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(owner, text, caption, buttons); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(owner, text, caption, buttons, icon); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton) { return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton); }
        /// <summary>
        /// The look-and-feel argument is ignored in this stub. DevExpress uses it to skin the
        /// message box.
        /// </summary>
        public static DialogResult Show(UserLookAndFeel lookAndFeel, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(text, caption, buttons, icon); }

        /// <summary>A dialog with the args' buttons; with AutoCloseOptions.Delay it presses the default button when the time runs out.</summary>
        public static DialogResult Show(XtraMessageBoxArgs args)
        {
            var buttons = args.Buttons == null || args.Buttons.Length == 0 ? new[] { DialogResult.OK } : args.Buttons;
            using (var f = new Form { Text = args.Caption ?? "", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, MinimizeBox = false, MaximizeBox = false, ShowInTaskbar = false, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, Padding = new Padding(12) })
            {
                // args.Icon and AllowHtmlText are not used, so no icon is drawn and tags show as
                // literal text. DevExpress shows the icon and can render HTML in the text.
                var layout = new TableLayoutPanel { AutoSize = true, ColumnCount = 1, Dock = DockStyle.Fill };
                layout.Controls.Add(new Label { Text = args.Text ?? "", AutoSize = true, MaximumSize = new Size(480, 0), Margin = new Padding(0, 0, 0, 12) });
                var row = new FlowLayoutPanel { AutoSize = true, FlowDirection = FlowDirection.RightToLeft, Dock = DockStyle.Fill };
                var created = new List<Button>();
                // A button's text is its DialogResult enum name (OK, Cancel, Yes). DevExpress
                // shows localized button captions.
                foreach (var r in buttons) { var b = new Button { Text = r.ToString(), DialogResult = r, AutoSize = true }; created.Add(b); }
                for (int i = created.Count - 1; i >= 0; i--) row.Controls.Add(created[i]);
                layout.Controls.Add(row);
                f.Controls.Add(layout);
                int def = Math.Max(0, Math.Min(created.Count - 1, args.DefaultButtonIndex));
                f.AcceptButton = created[def];
                f.Shown += (s, e) => created[def].Focus();
                Timer timer = null;
                if (args.AutoCloseOptions.Delay > 0)
                {
                    // ShowTimerOnDefaultButton is ignored, so the default button shows no
                    // countdown. DevExpress displays the remaining time on that button when the
                    // option is set.
                    timer = new Timer { Interval = args.AutoCloseOptions.Delay };
                    timer.Tick += (s, e) => { timer.Stop(); f.DialogResult = buttons[def]; f.Close(); };
                    f.Shown += (s, e) => timer.Start();
                }
                try { return args.Owner != null ? f.ShowDialog(args.Owner) : f.ShowDialog(); }
                finally { timer?.Dispose(); }
            }
        }
    }

    /// <summary>A file dialog component that forwards to the WinForms dialog.</summary>
    public abstract partial class FileDialogBase : DevExpress.XtraEditors.Base.XtraCommonDialog
    {
        protected FileDialogBase() { }
        protected FileDialogBase(IContainer container) : base(container) { }
        public string FileName { get; set; } = "";
        public string[] FileNames { get; protected set; } = new string[0];
        public string Filter { get; set; } = "";
        public int FilterIndex { get; set; } = 1;
        public string InitialDirectory { get; set; } = "";
        public bool CheckFileExists { get; set; } = true;
        public bool CheckPathExists { get; set; } = true;
        public bool RestoreDirectory { get; set; }

        protected DialogResult Run(FileDialog d, IWin32Window owner)
        {
            d.FileName = FileName; d.Filter = Filter; d.FilterIndex = FilterIndex; d.InitialDirectory = InitialDirectory; d.Title = Title;
            d.CheckFileExists = CheckFileExists; d.CheckPathExists = CheckPathExists; d.RestoreDirectory = RestoreDirectory;
            var r = owner == null ? d.ShowDialog() : d.ShowDialog(owner);
            if (r == DialogResult.OK) { FileName = d.FileName; FileNames = d.FileNames; FilterIndex = d.FilterIndex; }
            return r;
        }
    }

    public partial class XtraOpenFileDialog : FileDialogBase
    {
        public XtraOpenFileDialog() { }
        public XtraOpenFileDialog(IContainer container) : base(container) { }
        public bool Multiselect { get; set; }
        public event CancelEventHandler FileOk;
        /// <summary>The chosen files' names without their folders.</summary>
        public string[] SafeFileNames => Array.ConvertAll(FileNames, System.IO.Path.GetFileName);
        public override DialogResult ShowDialog(IWin32Window owner)
        {
            using (var d = new OpenFileDialog { Multiselect = Multiselect })
            {
                d.FileOk += (s, e) => FileOk?.Invoke(this, e);
                return Run(d, owner);
            }
        }
    }

    public partial class XtraFolderBrowserDialog : DevExpress.XtraEditors.Base.XtraCommonDialog
    {
        public XtraFolderBrowserDialog() { }
        public XtraFolderBrowserDialog(IContainer container) : base(container) { }
        public string SelectedPath { get; set; } = "";
        public string Description { get; set; } = "";
        public bool ShowNewFolderButton { get; set; } = true;
        public Environment.SpecialFolder RootFolder { get; set; } = Environment.SpecialFolder.Desktop;
        public override DialogResult ShowDialog(IWin32Window owner)
        {
            using (var d = new FolderBrowserDialog { SelectedPath = SelectedPath, Description = Description, ShowNewFolderButton = ShowNewFolderButton, RootFolder = RootFolder })
            {
                var r = owner == null ? d.ShowDialog() : d.ShowDialog(owner);
                if (r == DialogResult.OK) SelectedPath = d.SelectedPath;
                return r;
            }
        }
    }
}

namespace DevExpress.XtraEditors.Base
{
    /// <summary>Base of the Xtra common dialogs: a component with a title and ShowDialog.</summary>
    public abstract partial class XtraCommonDialog : Component
    {
        protected XtraCommonDialog() { }
        protected XtraCommonDialog(IContainer container) { container?.Add(this); }
        public string Title { get; set; } = "";
        public object Tag { get; set; }
        public bool AllowDragDrop { get; set; } = true;
        public bool UseParentFormIcon { get; set; } = true;
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public DialogResult ShowDialog() { return ShowDialog(null); }
        public abstract DialogResult ShowDialog(IWin32Window owner);
    }
}

namespace DevExpress.XtraEditors.Camera
{
    /// <summary>Takes a picture from a camera. The machine has no camera device, so the dialog reports Cancel and no image.</summary>
    public partial class TakePictureDialog : Component
    {
        public TakePictureDialog() { }
        public Image Image { get; private set; }
        public string Caption { get; set; }
        public DialogResult ShowDialog() { return ShowDialog(null); }
        public DialogResult ShowDialog(IWin32Window owner)
        {
            Image = null;
            MessageBox.Show(owner, "Nenhuma câmera disponível.", Caption ?? "", MessageBoxButtons.OK, MessageBoxIcon.Information);
            return DialogResult.Cancel;
        }
    }
}

namespace DevExpress.XtraWaitForm
{
    /// <summary>A "please wait" panel: an animated bar with a caption and a description.</summary>
    public partial class ProgressPanel : DevExpress.XtraEditors.BaseControl
    {
        private readonly ProgressBar bar = new ProgressBar { Style = ProgressBarStyle.Marquee, Height = 10 };
        private string caption = "Please Wait", description = "Loading ...";
        public ProgressPanel()
        {
            SetStyle(ControlStyles.Selectable, false);
            Controls.Add(bar);
            Size = new Size(246, 66);
            Layout += (s, e) => bar.SetBounds(8, Height - 8 - bar.Height, Width - 16, bar.Height);
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDescription { get; } = new AppearanceObject();
        public string Caption { get => caption; set { caption = value ?? ""; Invalidate(); } }
        public string Description { get => description; set { description = value ?? ""; Invalidate(); } }
        public bool ShowCaption { get; set; } = true;
        public bool ShowDescription { get; set; } = true;
        public int AnimationSpeed { get => bar.MarqueeAnimationSpeed; set => bar.MarqueeAnimationSpeed = value; }
        public int BarAnimationElementThickness { get => bar.Height; set => bar.Height = Math.Max(1, value); }
        /// <summary>
        /// ContentAlignment is only stored, and painting always starts at the top-left. DevExpress
        /// places the panel's content by this alignment.
        /// </summary>
        public ContentAlignment ContentAlignment { get; set; }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (Appearance.Options.UseBackColor) using (var b = new SolidBrush(Appearance.BackColor)) e.Graphics.FillRectangle(b, ClientRectangle);
            int y = 6;
            if (ShowCaption) { TextRenderer.DrawText(e.Graphics, caption, AppearanceCaption.Font ?? new Font(Font, FontStyle.Bold), new Point(8, y), AppearanceCaption.ForeColor.IsEmpty ? ForeColor : AppearanceCaption.ForeColor); y += 20; }
            if (ShowDescription) TextRenderer.DrawText(e.Graphics, description, AppearanceDescription.Font ?? Font, new Point(8, y), AppearanceDescription.ForeColor.IsEmpty ? ForeColor : AppearanceDescription.ForeColor);
        }
    }
}
