// Stand-in for the DevExpress button-panel contract (DevExpress.XtraEditors.ButtonPanel) that the bars' button panels and group headers share.
using System;
using System.Drawing;

namespace DevExpress.XtraEditors.ButtonPanel
{
    /// <summary>A button of a button panel: its settings live in Properties.</summary>
    public partial interface IBaseButton
    {
        BaseButtonProperties Properties { get; }
        bool IsChecked { get; }
    }

    /// <summary>Caption, image, check state and visibility of a panel button.</summary>
    public partial class BaseButtonProperties
    {
        private bool isChecked;

        /// <summary>Raised when a setting changes, so that the panel showing the button redraws.</summary>
        public event EventHandler Changed;

        private string caption = "";
        private bool visible = true, enabled = true;
        private Image image;

        public string Caption { get => caption; set { caption = value ?? ""; OnChanged(); } }
        public bool Visible { get => visible; set { visible = value; OnChanged(); } }
        public bool Enabled { get => enabled; set { enabled = value; OnChanged(); } }
        public Image Image { get => image; set { image = value; OnChanged(); } }
        public bool Checked { get => isChecked; set { isChecked = value; OnChanged(); } }
        public string ToolTip { get; set; } = "";
        public object Tag { get; set; }
        public int GroupIndex { get; set; } = -1;
        public bool UseCaption { get; set; } = true;
        public bool UseImage { get; set; } = true;
        public bool IsLeft { get; set; }
        public int ImageIndex { get; set; } = -1;

        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
    }
}
