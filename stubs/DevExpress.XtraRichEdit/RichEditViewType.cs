// Stand-in for the rich-text editor's view kinds (DevExpress.XtraRichEdit.RichEditViewType): one source, built into this assembly (013's editors set it) and linked into stubs/DevExpress.Xpf (015's typed styles of the WPF editor carry it).
namespace DevExpress.XtraRichEdit {
    public enum RichEditViewType { Simple, Draft, PrintLayout }
}
