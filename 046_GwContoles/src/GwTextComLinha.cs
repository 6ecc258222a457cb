using System;
using System.Drawing;
using System.Windows.Forms;

namespace GwContoles
{
    /// <summary>
    /// A borderless text editor on an underlined background that changes with the focus. Keys and
    /// edits of the inner editor reach hosts as this control's KeyDown, KeyPress and TextChanged.
    /// </summary>
    public class GwTextComLinha : UserControl
    {
        public DevExpress.XtraEditors.TextEdit txt;
        internal Panel pcBase;

        public GwTextComLinha()
        {
            txt = new DevExpress.XtraEditors.TextEdit();
            pcBase = new Panel();
            pcBase.SuspendLayout();
            SuspendLayout();
            txt.Location = new Point(0, 0);
            txt.Name = "txt";
            txt.Properties.AutoHeight = false;
            txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
            txt.Size = new Size(36, 30);
            pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202;
            pcBase.Controls.Add(txt);
            pcBase.Dock = DockStyle.Fill;
            pcBase.Name = "pcBase";
            pcBase.Size = new Size(50, 50);
            Controls.Add(pcBase);
            Margin = new Padding(0);
            MaximumSize = new Size(0, 50);
            MinimumSize = new Size(50, 50);
            Name = "GwTextComLinha";
            Size = new Size(50, 50);
            pcBase.ResumeLayout(false);
            ResumeLayout(false);

            txt.GotFocus += (s, e) => { pcBase.BackgroundImage = My.Resources.Resources.fundoTextBaseFocus; OnGotFocus(e); };
            txt.LostFocus += (s, e) => { pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202; OnLostFocus(e); };
            txt.KeyDown += (s, e) => OnKeyDown(e);
            txt.KeyPress += (s, e) => OnKeyPress(e);
            txt.EditValueChanged += (s, e) => OnTextChanged(e);
            pcBase.GotFocus += (s, e) => OnGotFocus(e);
        }


        /// <summary>
        /// Pins the editor to the panel's size, one pixel shorter, so the bottom row of the background
        /// stays visible.
        /// </summary>
        protected override void OnLoad(EventArgs e)
        {
            txt.MinimumSize = new Size(pcBase.Width, pcBase.Height - 1);
            txt.MaximumSize = new Size(pcBase.Width, pcBase.Height - 1);
            txt.Location = new Point(0, 0);
            base.OnLoad(e);
        }

    }
}
