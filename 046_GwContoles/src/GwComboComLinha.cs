/*
 * Hosts a DevExpress ComboBoxEdit inside a fill-docked panel whose background image marks focus,
 * and holds the control's height at 50 pixels. The constructor builds the panel and the combo,
 * then wires the combo's events: focus swaps the panel image, an index change calls OnClick, and a
 * value change forwards to SelectionChange. OnLoad later stretches the combo across the panel.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace GwContoles
{
    /// <summary>
    /// A borderless combo on an underlined background that changes with the focus. A new selection
    /// raises this control's Click and SelectionChange.
    /// </summary>
    public class GwComboComLinha : UserControl
    {
        /// <summary>
        /// Public, so hosts can reach the combo's items and properties directly.
        /// </summary>
        public DevExpress.XtraEditors.ComboBoxEdit cbo;
        internal Panel pcBase;

        public delegate void SelectionChangeEventHandler(object sender, EventArgs e);
        public event SelectionChangeEventHandler SelectionChange;

        public GwComboComLinha()
        {
            cbo = new DevExpress.XtraEditors.ComboBoxEdit();
            pcBase = new Panel();
            pcBase.SuspendLayout();
            SuspendLayout();
            cbo.Location = new Point(0, 0);
            cbo.Name = "cbo";
            cbo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
            cbo.Size = new Size(34, 30);
            // The starting image is the same one LostFocus restores, so the control starts in its
            // unfocused look.
            pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202;
            pcBase.Controls.Add(cbo);
            pcBase.Dock = DockStyle.Fill;
            pcBase.Name = "pcBase";
            pcBase.Size = new Size(50, 50);
            Controls.Add(pcBase);
            Margin = new Padding(0);
            // A maximum width of 0 sets no width limit. Together with the minimum height of 50,
            // the height is held at exactly 50.
            MaximumSize = new Size(0, 50);
            MinimumSize = new Size(50, 50);
            Name = "GwComboComLinha";
            Size = new Size(50, 50);
            pcBase.ResumeLayout(false);
            ResumeLayout(false);

            cbo.GotFocus += (s, e) => pcBase.BackgroundImage = My.Resources.Resources.fundoTextBaseFocus;
            cbo.LostFocus += (s, e) => pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202;
            cbo.SelectedIndexChanged += (s, e) => OnClick(EventArgs.Empty);
            // The sender passed on is the inner combo, not this control.
            cbo.SelectedValueChanged += (s, e) => SelectionChange?.Invoke(s, e);
        }

        /// <summary>
        /// Pins the combo one pixel shorter than the panel, so the panel's bottom row stays visible.
        /// </summary>
        protected override void OnLoad(EventArgs e)
        {
            // At the 50x50 default size, the fill-docked panel is 50x50, so the combo becomes
            // 50x49. Equal minimum and maximum sizes lock it there.
            cbo.MaximumSize = new Size(pcBase.Width, pcBase.Height - 1);
            cbo.MinimumSize = new Size(pcBase.Width, pcBase.Height - 1);
            cbo.Location = new Point(0, 0);
            base.OnLoad(e);
        }

    }
}
