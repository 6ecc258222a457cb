/*
 * Defines two DevExpress footer button controls whose constructors fix their whole look.
 * GwAbasRodape is a checkable tab that shows a resource image only while checked. GwBotoesRodape
 * is a 70x80 button with its image above the text. Both constructors record any setup exception
 * with ProjectData.SetProjectError, then throw a new Exception carrying only its message.
 */
using DevExpress.XtraEditors;
using System.Drawing;
using System.Windows.Forms;
using GwContoles.My;
using Microsoft.VisualBasic.CompilerServices;

namespace GwContoles
{
    public class Class1
    {
    }

    public class GwAbasRodape : CheckButton
    {
        public GwAbasRodape() : base()
        {
            // Subscribed to the base CheckedChanged event, so every change of Checked, from a
            // click or from code, refreshes the marker image.
            CheckedChanged += Me_CheckedChange;
            try
            {
                this.Appearance.BackColor = Color.Transparent;
                this.Appearance.Font = new Font("Roboto", 12f, FontStyle.Bold);
                this.Appearance.ForeColor = Color.White;
                this.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top;
                this.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
                this.Cursor = Cursors.Hand;
                this.AllowFocus = false;
                this.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat;
                this.LookAndFeel.UseDefaultLookAndFeel = false;
                // With text aligned to the top, BottomCenter puts the checked-state image under
                // the caption.
                this.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter;
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var mexc = ex;
                throw new System.Exception(mexc.Message);
            }
        }

        public delegate void CheckedChangeEventHandler();
        public event CheckedChangeEventHandler CheckedChange;
        private void Me_CheckedChange(object sender, System.EventArgs e)
        {
            // Checked shows the marker image and unchecked clears it, so only checked tabs carry
            // the marker.
            if (this.Checked)
                this.Appearance.Image = GwContoles.My.Resources.Resources.linha_vermelha_menu;
            else
            {
                
                this.Appearance.Image = null;
            }
        }
    }

    public class GwBotoesRodape : DevExpress.XtraEditors.SimpleButton
    {
        public GwBotoesRodape() : base()
        {
            try
            {
                this.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
                this.ForeColor = Color.White;
                // Equal minimum and maximum sizes pin the button at 70x80, so docking or layout
                // cannot stretch it.
                this.MinimumSize = new Size(70, 80);
                this.MaximumSize = new Size(70, 80);
                this.Appearance.BackColor = System.Drawing.Color.FromArgb(132, 138, 143);
                this.AllowFocus = false;
                this.Font = new Font("Roboto", 8f, FontStyle.Regular);
                this.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter;
                // ImageToTextIndent sets a 7-pixel gap between the top-centred image and the text.
                this.ImageOptions.ImageToTextIndent = 7;
                this.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.True;
                this.Cursor = Cursors.Hand;
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var mexc = ex;
                throw new System.Exception(mexc.Message);
            }
        }
    }
}
