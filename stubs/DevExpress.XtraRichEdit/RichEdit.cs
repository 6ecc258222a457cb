// Stand-in for DevExpress.XtraRichEdit.RichEditControl: a WinForms rich-text box whose Document holds the text.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraRichEdit
{
    /// <summary>The document of an editor: its plain text, read and written through the editor's box.</summary>
    public partial class Document
    {
        private readonly RichTextBox _caixa;
        internal Document(RichTextBox caixa) { _caixa = caixa; }

        public string Text
        {
            get => _caixa.Text.Replace("\r\n", "\n").Replace("\n", Environment.NewLine);
            set => _caixa.Text = value ?? "";
        }
    }

    /// <summary>A rich-text editor: a RichTextBox filling the control; Text and Document.Text are the same text.</summary>
    public partial class RichEditControl : Control, ISupportInitialize
    {
        private readonly RichTextBox _caixa = new RichTextBox { Dock = DockStyle.Fill, BorderStyle = BorderStyle.None };

        public RichEditControl()
        {
            Document = new Document(_caixa);
            Controls.Add(_caixa);
            _caixa.TextChanged += (s, e) => OnTextChanged(e);
        }

        [Browsable(false)]
        public Document Document { get; }

        public override string Text
        {
            get => Document.Text;
            set => Document.Text = value;
        }

        public bool ReadOnly
        {
            get => _caixa.ReadOnly;
            set => _caixa.ReadOnly = value;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
