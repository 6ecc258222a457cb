// Stand-in for DevExpress.XtraBars.Docking2010 button panels, the dock manager, fluent-design forms, the tab-form container and the rich-edit bar controller.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.ButtonPanel;

namespace DevExpress.XtraBars.Docking2010
{
    public enum ButtonStyle { PushButton, CheckButton }

    public delegate void ButtonEventHandler(object sender, ButtonEventArgs e);

    public partial class ButtonEventArgs : EventArgs
    {
        public ButtonEventArgs(IBaseButton button) { Button = button; }
        public IBaseButton Button { get; private set; }
    }

    public partial class WindowsUIButtonImageOptions : ImageOptionsBase { }

    /// <summary>A push or check button of a WindowsUIButtonPanel.</summary>
    public partial class WindowsUIButton : IBaseButton
    {
        public WindowsUIButton() { Properties = new BaseButtonProperties(); ImageOptions = new WindowsUIButtonImageOptions(); }

        public WindowsUIButton(string caption, bool isChecked, WindowsUIButtonImageOptions imageOptions, ButtonStyle style, string toolTip,
            int width, bool enabled, SuperToolTip superTip, bool useCaption, bool isSeparator, bool visible, object tag, int groupIndex, bool isLeft)
            : this()
        {
            if (imageOptions != null) ImageOptions = imageOptions;
            Properties.Caption = caption;
            Properties.Checked = isChecked;
            Properties.Image = ImageOptions.Image;
            Properties.ToolTip = toolTip;
            Properties.Enabled = enabled;
            Properties.UseCaption = useCaption;
            Properties.Visible = visible;
            Properties.Tag = tag;
            Properties.GroupIndex = groupIndex;
            Properties.IsLeft = isLeft;
            Style = style;
            SuperTip = superTip;
            Width = width;
        }

        public BaseButtonProperties Properties { get; private set; }
        public WindowsUIButtonImageOptions ImageOptions { get; private set; }
        public ButtonStyle Style { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public int Width { get; set; } = -1;
        public bool IsChecked => Properties.Checked;
        public string Caption { get => Properties.Caption; set => Properties.Caption = value; }
        public bool Checked { get => Properties.Checked; set => Properties.Checked = value; }
        public bool Visible { get => Properties.Visible; set => Properties.Visible = value; }
        public bool Enabled { get => Properties.Enabled; set => Properties.Enabled = value; }
        public object Tag { get => Properties.Tag; set => Properties.Tag = value; }
    }

    /// <summary>A divider between panel buttons.</summary>
    public partial class WindowsUISeparator : IBaseButton
    {
        public BaseButtonProperties Properties { get; } = new BaseButtonProperties();
        public bool IsChecked => false;
    }

    public partial class WindowsUIButtonCollection : CollectionBase
    {
        internal event EventHandler Changed;
        public IBaseButton this[int index] => (IBaseButton)List[index];
        public int Add(IBaseButton button) { return List.Add(button); }
        public void AddRange(IBaseButton[] buttons) { foreach (var b in buttons) List.Add(b); }
        public void Remove(IBaseButton button) { List.Remove(button); }
        protected override void OnInsertComplete(int index, object value)
        {
            ((IBaseButton)value).Properties.Changed += (s, e) => Changed?.Invoke(this, e);
            Changed?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnRemoveComplete(int index, object value) { Changed?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>A row of buttons; clicking one raises ButtonClick (check buttons toggle first).</summary>
    public partial class WindowsUIButtonPanel : Control
    {
        private readonly FlowLayoutPanel row = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false };
        private bool rebuilding;

        public WindowsUIButtonPanel()
        {
            Buttons = new WindowsUIButtonCollection();
            Buttons.Changed += (s, e) => Rebuild();
            Controls.Add(row);
        }

        public event ButtonEventHandler ButtonClick;

        public WindowsUIButtonCollection Buttons { get; private set; }

        /// <summary>Clicks a button as the user does.</summary>
        public void PerformClick(IBaseButton button)
        {
            if (!button.Properties.Enabled) return;
            if (button is WindowsUIButton w && w.Style == ButtonStyle.CheckButton) w.Properties.Checked = !w.Properties.Checked;
            ButtonClick?.Invoke(this, new ButtonEventArgs(button));
        }

        private void Rebuild()
        {
            if (rebuilding) return;
            rebuilding = true;
            row.SuspendLayout();
            var old = new List<Control>();
            foreach (Control c in row.Controls) old.Add(c);
            row.Controls.Clear();
            foreach (var c in old) c.Dispose();
            foreach (IBaseButton b in Buttons)
            {
                if (!b.Properties.Visible) continue;
                if (b is WindowsUISeparator) { row.Controls.Add(new Label { Width = 2, Height = 24, BorderStyle = BorderStyle.Fixed3D }); continue; }
                var btn = b;
                // The DevExpress panel draws its buttons itself and shows their ToolTip and
                // SuperTip on hover. Here each button is a WinForms Button with no tooltip, and a
                // checked button shows only as a one-pixel border rather than a skinned pressed
                // state.
                var c = new Button
                {
                    Text = b.Properties.UseCaption ? b.Properties.Caption : "",
                    Image = b.Properties.Image, AutoSize = true, Enabled = b.Properties.Enabled,
                    TextImageRelation = TextImageRelation.ImageAboveText, FlatStyle = FlatStyle.Flat
                };
                c.FlatAppearance.BorderSize = b.Properties.Checked ? 1 : 0;
                c.Click += (s, e) => PerformClick(btn);
                row.Controls.Add(c);
            }
            row.ResumeLayout(true);
            rebuilding = false;
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views { }
namespace DevExpress.XtraBars.Docking2010.Customization { }

namespace DevExpress.XtraBars.Docking
{
    /// <summary>Holds dock panels; the forms that place one use no panel at run time.</summary>
    public partial class DockManager : Component, ISupportInitialize
    {
        public DockManager() { }
        public DockManager(IContainer container) { container?.Add(this); }
        /// <summary>
        /// Both methods are empty in this stub. In DevExpress the dock manager uses this pair to
        /// hold back panel layout until EndInit.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraBars.FluentDesignSystem
{
    /// <summary>A form whose title bar is a FluentDesignFormControl and whose body is a FluentDesignFormContainer.</summary>
    public partial class FluentDesignForm : DevExpress.XtraEditors.XtraForm
    {
        public FluentDesignFormControl FluentDesignFormControl { get; set; }
        public FluentDesignFormContainer ControlContainer { get; set; }
    }

    /// <summary>The title strip of a fluent-design form, showing its title item links.</summary>
    public partial class FluentDesignFormControl : Control, ISupportInitialize
    {
        private readonly FlowLayoutPanel strip = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, FlowDirection = FlowDirection.RightToLeft };
        private bool dirty = true;

        public FluentDesignFormControl()
        {
            Items = new BarItems();
            TitleItemLinks = new BarItemLinkCollection();
            TitleItemLinks.Changed += (s, e) => Invalidate2();
            Height = 31;
            Controls.Add(strip);
        }

        public BarItems Items { get; private set; }
        public BarItemLinkCollection TitleItemLinks { get; private set; }
        public FluentDesignForm FluentDesignForm { get; set; }
        public void BeginInit() { }
        public void EndInit() { Invalidate2(); }

        private void Invalidate2()
        {
            dirty = true;
            if (IsHandleCreated) BeginInvoke((MethodInvoker)Rebuild);
        }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); Rebuild(); }

        private void Rebuild()
        {
            if (!dirty || IsDisposed) return;
            dirty = false;
            var old = new List<Control>();
            foreach (Control c in strip.Controls) old.Add(c);
            strip.Controls.Clear();
            foreach (var c in old) c.Dispose();
            foreach (BarItemLink l in TitleItemLinks)
                if (l.Item.IsVisibleAtRuntime) strip.Controls.Add(l.Item.CreateLinkControl(l, false));
        }
    }

    /// <summary>The body panel of a fluent-design form.</summary>
    public partial class FluentDesignFormContainer : Panel { }
}

namespace DevExpress.XtraBars
{
    /// <summary>The content panel of a tabbed form.</summary>
    public partial class TabFormContentContainer : Panel { }
}

namespace DevExpress.XtraRichEdit.UI
{
    /// <summary>Links a rich-text editor to bar commands; the form that declares one places no editor.</summary>
    public partial class RichEditBarController : Component { }
}
