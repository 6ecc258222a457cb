// Stand-in for the rich-text editor's members that the framework's office module 013 uses: the document as RTF, HTML and OpenXML (.docx) text, modified state and events, export and mail-merge options, commands and services, the popup menu, and the bars and ribbon pages made for the editor.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Office.Services;
using DevExpress.Utils.Commands;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit.Export;
using DevExpress.XtraRichEdit.Export.Html;
using DevExpress.XtraRichEdit.Menu;
using DevExpress.XtraRichEdit.Services;
using DevExpress.XtraRichEdit.UI;

namespace DevExpress.XtraRichEdit {
    public enum DocumentFormat { Undefined, PlainText, Rtf, Html, OpenXml }
    /// <summary>The bars (and ribbon pages) of the editor's UI; MailMerge is 32.</summary>
    [Flags]
    public enum RichEditToolbarType {
        None = 0, File = 1, Home = 2, Insert = 4, PageLayout = 8, References = 16, MailMerge = 32, Review = 64, View = 128,
        HeaderFooter = 256, TableDesign = 512, TableLayout = 1024, FloatingPicture = 2048, All = 4095
    }
    /// <summary>The editor as commands see it.</summary>
    public interface IRichEditControl {
        InnerRichEditControl InnerControl { get; }
    }
    /// <summary>The editor's document work that commands call: loading a file the user picks.</summary>
    public class InnerRichEditControl {
        readonly RichEditControl owner;
        public InnerRichEditControl(RichEditControl owner) { this.owner = owner; }
        public RichEditControl Owner { get { return owner; } }
        /// <summary>Asks for a file (RTF, HTML, DOCX or text) and loads it; false when the user cancels.</summary>
        public bool LoadDocument() {
            using(var dialog = new OpenFileDialog { Filter = "Documents (*.rtf;*.htm;*.html;*.docx;*.txt)|*.rtf;*.htm;*.html;*.docx;*.txt|All files (*.*)|*.*" }) {
                if(dialog.ShowDialog(owner.FindForm()) != DialogResult.OK) return false;
                owner.LoadDocument(dialog.FileName);
                return true;
            }
        }
    }
    public class BeforeExportEventArgs : EventArgs {
        public BeforeExportEventArgs(DocumentFormat format, DocumentExporterOptions options) { DocumentFormat = format; Options = options; }
        public DocumentFormat DocumentFormat { get; private set; }
        public DocumentExporterOptions Options { get; private set; }
    }
    public delegate void BeforeExportEventHandler(object sender, BeforeExportEventArgs e);
    public class PopupMenuShowingEventArgs : EventArgs {
        public PopupMenuShowingEventArgs(RichEditPopupMenu menu) { Menu = menu; }
        public RichEditPopupMenu Menu { get; set; }
    }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    public class RichEditExportOptions {
        public RichEditExportOptions() { Html = new HtmlDocumentExporterOptions(); }
        public HtmlDocumentExporterOptions Html { get; private set; }
    }
    /// <summary>Mail merge: the records merged into the document's fields and the one shown.</summary>
    public class RichEditMailMergeOptions {
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public int ActiveRecord { get; set; }
        /// <summary>
        /// DataSource, DataMember, ActiveRecord and ViewMergedData are only stored; nothing in this
        /// stub reads them, so merge fields stay as their code text, whereas DevExpress can show
        /// the merged record values in place of the fields.
        /// </summary>
        public bool ViewMergedData { get; set; }
    }
    public class RichEditControlOptions {
        public RichEditControlOptions() { Export = new RichEditExportOptions(); MailMerge = new RichEditMailMergeOptions(); }
        public RichEditExportOptions Export { get; private set; }
        public RichEditMailMergeOptions MailMerge { get; private set; }
    }

    /// <summary>The document as paragraphs of text in the editor's box, written to and read from RTF, HTML and OpenXML; modified state, services, bars and ribbon.</summary>
    public partial class RichEditControl : IRichEditControl, IBarControllerOwner {
        const string WordNamespace = "http://schemas.openxmlformats.org/wordprocessingml/2006/main";
        readonly Dictionary<Type, object> services = new Dictionary<Type, object>();
        readonly RichEditBarController barController = new RichEditBarController();
        InnerRichEditControl innerControl;
        RichEditControlOptions options;
        bool modified;
        int loading;

        public event EventHandler ModifiedChanged;
        public event EventHandler OpenXmlBytesChanged;
        public event BeforeExportEventHandler BeforeExport;
        public event EventHandler UpdateUI;
        public event PopupMenuShowingEventHandler PopupMenuShowing;

        public InnerRichEditControl InnerControl { get { return innerControl ?? (innerControl = new InnerRichEditControl(this)); } }
        public RichEditControlOptions Options { get { return options ?? (options = new RichEditControlOptions()); } }
        public RichEditViewType ActiveViewType { get; set; }
        public RichEditBarController BarController { get { return barController; } }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public bool IsPrintingAvailable { get { return true; } }
        public int VerticalScrollValue { get; set; }

        /// <summary>Whether the user changed the document since it was loaded (or the flag was cleared).</summary>
        public bool Modified {
            get { return modified; }
            set {
                if(modified == value) return;
                modified = value;
                if(ModifiedChanged != null) ModifiedChanged(this, EventArgs.Empty);
            }
        }
        /// <summary>Called when the box's text changes: a change not made by loading marks the document modified.</summary>
        void OnDocumentChanged() {
            if(loading == 0) Modified = true;
            if(OpenXmlBytesChanged != null) OpenXmlBytesChanged(this, EventArgs.Empty);
            if(UpdateUI != null) UpdateUI(this, EventArgs.Empty);
        }
        void Load(Action load) {
            loading++;
            try {
                load();
            } finally {
                loading--;
            }
            Modified = false;
            if(UpdateUI != null) UpdateUI(this, EventArgs.Empty);
        }
        bool changeHooked;
        /// <summary>
        /// Changes are hooked only on the first use of RtfText, HtmlText, OpenXmlBytes,
        /// LoadDocument or InsertText, so typing in a fresh editor before any of these neither sets
        /// Modified nor raises OpenXmlBytesChanged; in DevExpress any edit of the document sets
        /// Modified.
        /// </summary>
        void HookChanges() {
            if(changeHooked) return;
            changeHooked = true;
            TextChanged += (s, e) => OnDocumentChanged();
        }
        IList<string> Paragraphs { get { return Document.Text.Replace("\r\n", "\n").Split('\n'); } }
        void SetParagraphs(IEnumerable<string> paragraphs) { Document.Text = string.Join(Environment.NewLine, paragraphs); }

        /// <summary>The document as RTF.</summary>
        public string RtfText {
            get { HookChanges(); return _caixa.Rtf; }
            set {
                HookChanges();
                Load(() => {
                    if(string.IsNullOrEmpty(value)) _caixa.Text = "";
                    else {
                        _caixa.Rtf = value;
                        // the closing \par of the RTF ends the last paragraph; it opens no empty one
                        if(_caixa.Text.EndsWith("\n")) _caixa.Text = _caixa.Text.Substring(0, _caixa.Text.Length - 1);
                    }
                });
            }
        }
        /// <summary>The document as an HTML page: a paragraph per line, styled inline or in a style sheet as the HTML export options say.</summary>
        public string HtmlText {
            // Only the plain text of each paragraph is written, in the control's font; bold,
            // sizes, colours, lists, tables and images in the box are dropped and EmbedImages is
            // never read, whereas DevExpress exports the document's formatting.
            get {
                HookChanges();
                HtmlDocumentExporterOptions exportOptions = Options.Export.Html.Clone();
                if(BeforeExport != null) BeforeExport(this, new BeforeExportEventArgs(DocumentFormat.Html, exportOptions));
                bool inline = exportOptions.CssPropertiesExportType == CssPropertiesExportType.Inline;
                var html = new StringBuilder("<html><head>");
                if(!inline) html.Append("<style type=\"text/css\">p{margin:0;font-family:'").Append(Font.Name).Append("'}</style>");
                html.Append("</head><body>");
                foreach(string paragraph in Paragraphs) {
                    html.Append(inline ? "<p style=\"margin:0;font-family:'" + Font.Name + "'\">" : "<p>");
                    html.Append(paragraph.Length == 0 ? "&nbsp;" : WebUtility.HtmlEncode(paragraph)).Append("</p>");
                }
                return html.Append("</body></html>").ToString();
            }
            set {
                HookChanges();
                Load(() => SetParagraphs(ReadHtmlParagraphs(value ?? "")));
            }
        }
        /// <summary>
        /// Import keeps only the text between paragraph ends and line breaks and strips every other
        /// tag, so all formatting, tables and images of the page are lost; DevExpress imports the
        /// formatting too.
        /// </summary>
        static IEnumerable<string> ReadHtmlParagraphs(string html) {
            Match body = Regex.Match(html, "<body[^>]*>(.*)</body>", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            string text = body.Success ? body.Groups[1].Value : html;
            text = Regex.Replace(text, @"<style[^>]*>.*?</style>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            text = Regex.Replace(text, @"\s*(</p>|<br\s*/?>)\s*", "\n", RegexOptions.IgnoreCase);
            text = Regex.Replace(text, "<[^>]+>", "");
            return text.TrimEnd('\n').Split('\n').Select(l => WebUtility.HtmlDecode(l).Replace('\u00a0', ' ').Trim()).ToList();
        }
        /// <summary>The document as an OpenXML word-processing package (.docx): a w:p with one run per paragraph.</summary>
        public byte[] OpenXmlBytes {
            // The package holds one plain run per paragraph with no styles, fonts or other
            // formatting, unlike the DevExpress export, which writes the formatted document.
            get {
                HookChanges();
                if(BeforeExport != null) BeforeExport(this, new BeforeExportEventArgs(DocumentFormat.OpenXml, new OpenXmlDocumentExporterOptions()));
                using(var stream = new MemoryStream()) {
                    using(var zip = new ZipArchive(stream, ZipArchiveMode.Create, true)) {
                        WriteEntry(zip, "[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\">"
                            + "<Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/>"
                            + "<Override PartName=\"/word/document.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml\"/></Types>");
                        WriteEntry(zip, "_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\">"
                            + "<Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"word/document.xml\"/></Relationships>");
                        XNamespace w = WordNamespace;
                        var document = new XDocument(new XDeclaration("1.0", "UTF-8", "yes"), new XElement(w + "document", new XAttribute(XNamespace.Xmlns + "w", WordNamespace),
                            new XElement(w + "body", Paragraphs.Select(p => new XElement(w + "p", new XElement(w + "r", new XElement(w + "t", new XAttribute(XNamespace.Xml + "space", "preserve"), p)))))));
                        WriteEntry(zip, "word/document.xml", document.Declaration + document.ToString(SaveOptions.DisableFormatting));
                    }
                    return stream.ToArray();
                }
            }
            set {
                HookChanges();
                Load(() => SetParagraphs(value == null || value.Length == 0 ? new string[0] : ReadOpenXmlParagraphs(value)));
            }
        }
        static void WriteEntry(ZipArchive zip, string name, string text) {
            using(var writer = new StreamWriter(zip.CreateEntry(name).Open(), new UTF8Encoding(false))) writer.Write(text);
        }
        /// <summary>
        /// Only the w:t text of each w:p is kept, so tabs and line breaks inside a paragraph
        /// vanish, every paragraph of a table cell becomes its own line and all formatting is lost;
        /// DevExpress reads these as they are.
        /// </summary>
        static IEnumerable<string> ReadOpenXmlParagraphs(byte[] bytes) {
            using(var zip = new ZipArchive(new MemoryStream(bytes), ZipArchiveMode.Read)) {
                ZipArchiveEntry entry = zip.GetEntry("word/document.xml");
                if(entry == null) throw new InvalidDataException("The package has no word/document.xml part.");
                XDocument document;
                using(Stream stream = entry.Open()) document = XDocument.Load(stream);
                XNamespace w = WordNamespace;
                return document.Descendants(w + "p").Select(p => string.Concat(p.Descendants(w + "t").Select(t => t.Value))).ToList();
            }
        }

        /// <summary>Loads a file by its extension: .rtf, .htm/.html, .docx, anything else as plain text.</summary>
        public void LoadDocument(string fileName) {
            // Any other extension, such as .doc or .odt, is read as plain text, so a binary file
            // comes in as raw characters; DevExpress loads those formats as documents.
            switch(Path.GetExtension(fileName).ToLowerInvariant()) {
                case ".rtf": RtfText = File.ReadAllText(fileName); break;
                case ".htm":
                case ".html": HtmlText = File.ReadAllText(fileName); break;
                case ".docx": OpenXmlBytes = File.ReadAllBytes(fileName); break;
                default: HookChanges(); Load(() => Document.Text = File.ReadAllText(fileName)); break;
            }
        }
        /// <summary>Asks for a file and loads it.</summary>
        public bool LoadDocument() { return InnerControl.LoadDocument(); }
        public void SaveDocument(string fileName, DocumentFormat format) {
            switch(format) {
                case DocumentFormat.Rtf: File.WriteAllText(fileName, RtfText); break;
                case DocumentFormat.Html: File.WriteAllText(fileName, HtmlText); break;
                case DocumentFormat.OpenXml: File.WriteAllBytes(fileName, OpenXmlBytes); break;
                default: File.WriteAllText(fileName, Document.Text); break;
            }
        }
        /// <summary>Asks for a file name and saves the document in the format of its extension.</summary>
        public void SaveDocumentAs() {
            using(var dialog = new SaveFileDialog { Filter = "Word document (*.docx)|*.docx|Rich text (*.rtf)|*.rtf|Web page (*.html)|*.html|Text (*.txt)|*.txt" }) {
                if(dialog.ShowDialog(FindForm()) != DialogResult.OK) return;
                string extension = Path.GetExtension(dialog.FileName).ToLowerInvariant();
                SaveDocument(dialog.FileName, extension == ".docx" ? DocumentFormat.OpenXml : extension == ".rtf" ? DocumentFormat.Rtf
                    : extension == ".html" || extension == ".htm" ? DocumentFormat.Html : DocumentFormat.PlainText);
                Modified = false;
            }
        }

        /// <summary>A service of the editor: one replaced by ReplaceService, else the editor's own.</summary>
        public T GetService<T>() where T : class {
            object service;
            if(!services.TryGetValue(typeof(T), out service)) {
                service = CreateDefaultService(typeof(T));
                if(service != null) services[typeof(T)] = service;
            }
            return service as T;
        }
        public void ReplaceService<T>(T newService) where T : class { services[typeof(T)] = newService; }
        /// <summary>
        /// Only the command factory and the URI stream service exist here, so GetService gives null
        /// for any other service type, whereas the DevExpress editor supplies further built-in
        /// services.
        /// </summary>
        object CreateDefaultService(Type serviceType) {
            if(serviceType == typeof(IRichEditCommandFactoryService)) return new RichEditCommandFactoryService(this);
            if(serviceType == typeof(IUriStreamService)) return new UriStreamService();
            return null;
        }
        /// <summary>Runs the command the command factory service makes for the id; false when it makes none.</summary>
        public bool ExecuteCommand(RichEditCommandKind id) {
            RichEditCommand command = GetService<IRichEditCommandFactoryService>().CreateCommand(id);
            if(command == null) return false;
            command.Execute();
            return true;
        }
        /// <summary>Shows the context menu: its items go through PopupMenuShowing first.</summary>
        public RichEditPopupMenu ShowPopupMenu() {
            var menu = new RichEditPopupMenu(this);
            var e = new PopupMenuShowingEventArgs(menu);
            if(PopupMenuShowing != null) PopupMenuShowing(this, e);
            return e.Menu;
        }
        /// <summary>A bar manager with the editor's bars of the toolbar types, linked to this editor.</summary>
        public BarManager CreateBars(RichEditToolbarType toolbarType) {
            var manager = new BarManager();
            foreach(Bar bar in RichEditUIFactory.CreateBars(this, toolbarType)) manager.Bars.Add(bar);
            return manager;
        }
        /// <summary>A ribbon with the editor's pages of the toolbar types, linked to this editor.</summary>
        public RibbonControl CreateRibbon(RichEditToolbarType toolbarType) {
            var ribbon = new RibbonControl();
            foreach(RibbonPage page in RichEditUIFactory.CreatePages(this, toolbarType)) ribbon.Pages.Add(page);
            barController.Control = this;
            return ribbon;
        }
        internal void Undo() { _caixa.Undo(); }
        internal void Redo() { _caixa.Redo(); }
        internal void Cut() { _caixa.Cut(); }
        internal void Copy() { _caixa.Copy(); }
        internal void Paste() { _caixa.Paste(); }
        /// <summary>Inserts text at the caret (replacing the selection), as typing does.</summary>
        public void InsertText(string text) { HookChanges(); _caixa.SelectedText = text; }
    }
    /// <summary>A grid cell's rich-text editor: the in-place form of the editor, holding one RichEditControl.</summary>
    public class RichTextEdit : DevExpress.XtraEditors.BaseEdit {
        public RichTextEdit() { Controls.Add(new RichEditControl { Dock = DockStyle.Fill }); }
    }
}

namespace DevExpress.XtraRichEdit.Repository { internal static class NamespaceDoc { } }

namespace DevExpress.XtraEditors.Repository {
    /// <summary>The settings of rich-text cells: the document format of the values, their text encoding and the row height.</summary>
    public class RepositoryItemRichTextEdit : RepositoryItem {
        public RepositoryItemRichTextEdit() { Encoding = System.Text.Encoding.UTF8; DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf; CustomHeight = -1; }
        public System.Text.Encoding Encoding { get; set; }
        public DevExpress.XtraRichEdit.DocumentFormat DocumentFormat { get; set; }
        public int CustomHeight { get; set; }
    }
}

namespace DevExpress.XtraRichEdit.Export {
    public abstract class DocumentExporterOptions { }
    public class OpenXmlDocumentExporterOptions : DocumentExporterOptions { }
    public class HtmlDocumentExporterOptions : DocumentExporterOptions {
        public bool EmbedImages { get; set; }
        public Html.CssPropertiesExportType CssPropertiesExportType { get; set; }
        public HtmlDocumentExporterOptions Clone() { return (HtmlDocumentExporterOptions)MemberwiseClone(); }
    }
}

namespace DevExpress.XtraRichEdit.Export.Html {
    public enum CssPropertiesExportType { Style, Link, Inline }
}

namespace DevExpress.XtraRichEdit.Localization {
    public enum XtraRichEditStringId { Caption_CommandOpenFile, Caption_CommandSaveFileAs, Caption_CommandSaveFile, Caption_CommandNewFile }
    public static class XtraRichEditLocalizer {
        static readonly Dictionary<XtraRichEditStringId, string> texts = new Dictionary<XtraRichEditStringId, string> {
            { XtraRichEditStringId.Caption_CommandOpenFile, "Open" },
            { XtraRichEditStringId.Caption_CommandSaveFileAs, "Save As" },
            { XtraRichEditStringId.Caption_CommandSaveFile, "Save" },
            { XtraRichEditStringId.Caption_CommandNewFile, "New" },
        };
        public static string GetString(XtraRichEditStringId id) { return texts[id]; }
    }
}

namespace DevExpress.Office.Services {
    /// <summary>Gives the stream behind a URI that the document names (an image of a field, for example); null when it knows none.</summary>
    public interface IUriStreamProvider {
        Stream GetStream(string uri);
    }
    public interface IUriStreamService {
        void RegisterProvider(IUriStreamProvider provider);
        void UnregisterProvider(IUriStreamProvider provider);
        Stream GetStream(string uri);
    }
    /// <summary>Asks the providers, the last registered first, for a URI's stream.</summary>
    public class UriStreamService : IUriStreamService {
        readonly List<IUriStreamProvider> providers = new List<IUriStreamProvider>();
        public void RegisterProvider(IUriStreamProvider provider) { providers.Insert(0, provider); }
        public void UnregisterProvider(IUriStreamProvider provider) { providers.Remove(provider); }
        public Stream GetStream(string uri) {
            foreach(IUriStreamProvider provider in providers) {
                Stream stream = provider.GetStream(uri);
                if(stream != null) return stream;
            }
            return null;
        }
    }
}

namespace DevExpress.XtraRichEdit.Services {
    /// <summary>Makes the editor's command of an id; the editor and its bars run commands through it.</summary>
    public interface IRichEditCommandFactoryService {
        RichEditCommand CreateCommand(RichEditCommandKind id);
    }
    public class RichEditCommandFactoryService : IRichEditCommandFactoryService {
        readonly RichEditControl control;
        public RichEditCommandFactoryService(RichEditControl control) { this.control = control; }
        public virtual RichEditCommand CreateCommand(RichEditCommandKind id) {
            switch(id) {
                case RichEditCommandKind.FileOpen: return new LoadDocumentCommand(control);
                case RichEditCommandKind.FileSave: return new SaveDocumentCommand(control);
                case RichEditCommandKind.FileSaveAs: return new SaveDocumentAsCommand(control);
                case RichEditCommandKind.InsertMailMergeField: return new InsertMergeFieldCommand(control);
                case RichEditCommandKind.InsertField: return new InsertFieldCommand(control);
                case RichEditCommandKind.Undo: return new DelegateRichEditCommand(control, c => c.Undo());
                case RichEditCommandKind.Redo: return new DelegateRichEditCommand(control, c => c.Redo());
                case RichEditCommandKind.CutSelection: return new DelegateRichEditCommand(control, c => c.Cut());
                case RichEditCommandKind.CopySelection: return new DelegateRichEditCommand(control, c => c.Copy());
                case RichEditCommandKind.PasteSelection: return new DelegateRichEditCommand(control, c => c.Paste());
                // FileNew and None get no command, so ExecuteCommand returns false and the New
                // button does nothing; in DevExpress the New command replaces the content with an
                // empty document.
                default: return null;
            }
        }
    }
}

namespace DevExpress.XtraRichEdit.Commands {
    /// <summary>The commands of the editor that its bars, menu and command factory service make (the web editor's own ids are RichEditCommandId).</summary>
    public enum RichEditCommandKind { None, FileNew, FileOpen, FileSave, FileSaveAs, InsertMailMergeField, InsertField, Undo, Redo, CutSelection, CopySelection, PasteSelection }
    /// <summary>A command of the editor.</summary>
    public abstract class RichEditCommand : Command {
        protected RichEditCommand(IRichEditControl control) { Control = control; }
        public IRichEditControl Control { get; private set; }
        protected InnerRichEditControl InnerControl { get { return Control.InnerControl; } }
        protected RichEditControl RichEditControl { get { return (RichEditControl)Control; } }
        protected void CheckExecutedAtUIThread() {
            if(RichEditControl.InvokeRequired) throw new InvalidOperationException("The editor's commands run on the thread that made the editor.");
        }
    }
    class DelegateRichEditCommand : RichEditCommand {
        readonly Action<RichEditControl> action;
        public DelegateRichEditCommand(IRichEditControl control, Action<RichEditControl> action) : base(control) { this.action = action; }
        protected override void ExecuteCore() { action(RichEditControl); }
    }
    /// <summary>Saves the document (the editor asks where).</summary>
    public class SaveDocumentCommand : RichEditCommand {
        public SaveDocumentCommand(IRichEditControl control) : base(control) { }
        /// <summary>
        /// Save always shows the save dialog, even after a file was loaded; DevExpress saves to the
        /// file the document came from when it knows one and asks for a name only otherwise.
        /// </summary>
        protected override void ExecuteCore() { RichEditControl.SaveDocumentAs(); }
    }
    public class SaveDocumentAsCommand : SaveDocumentCommand {
        public SaveDocumentAsCommand(IRichEditControl control) : base(control) { }
    }
    /// <summary>Loads a document the user picks.</summary>
    public class LoadDocumentCommand : RichEditCommand {
        public LoadDocumentCommand(IRichEditControl control) : base(control) { }
        protected override void ExecuteCore() { InnerControl.LoadDocument(); }
    }
    /// <summary>Inserts a field with the code at the caret, shown as {CODE}.</summary>
    public class InsertFieldCommand : RichEditCommand {
        public InsertFieldCommand(IRichEditControl control) : base(control) { }
        public string FieldCode { get; set; }
        /// <summary>
        /// The braces and code are typed in as plain characters, not as a field, so nothing ever
        /// computes a result; DevExpress inserts a real field whose result can be updated.
        /// </summary>
        protected override void ExecuteCore() { RichEditControl.InsertText("{" + FieldCode + "}"); }
    }
    /// <summary>Inserts a MERGEFIELD of the member named by FieldArgument.</summary>
    public class InsertMergeFieldCommand : RichEditCommand {
        public InsertMergeFieldCommand(IRichEditControl control) : base(control) { }
        public string FieldArgument { get; set; }
        protected override void ExecuteCore() {
            var field = new InsertFieldCommand(Control) { FieldCode = "MERGEFIELD " + FieldArgument, CommandSourceType = CommandSourceType };
            field.Execute();
        }
    }
}

namespace DevExpress.XtraRichEdit.Menu {
    /// <summary>The editor's context menu: Cut, Copy and Paste, then what PopupMenuShowing handlers add.</summary>
    public class RichEditPopupMenu : DevExpress.Utils.Menu.DXPopupMenu {
        public RichEditPopupMenu(RichEditControl control) {
            foreach(var command in new[] { Tuple.Create("Cut", RichEditCommandKind.CutSelection), Tuple.Create("Copy", RichEditCommandKind.CopySelection), Tuple.Create("Paste", RichEditCommandKind.PasteSelection) }) {
                var item = new DevExpress.Utils.Menu.DXMenuItem(command.Item1);
                RichEditCommandKind id = command.Item2;
                item.Click += (s, e) => control.ExecuteCommand(id);
                Items.Add(item);
            }
        }
    }
}

namespace DevExpress.XtraRichEdit.Native {
    /// <summary>Makes the editor's ribbon.</summary>
    public class RibbonProvider {
        readonly RichEditControl control;
        public RibbonProvider(RichEditControl control) { this.control = control; }
        public RibbonControl CreateRibbon(RichEditToolbarType toolbarType) { return control.CreateRibbon(toolbarType); }
    }
}

namespace DevExpress.XtraRichEdit.UI {
    /// <summary>A control that has a bar controller linking its bars and ribbon to it.</summary>
    public interface IBarControllerOwner {
        RichEditBarController BarController { get; }
    }
    /// <summary>A button of the editor's bars and ribbon: clicking runs the editor's command of its id (an item with no command only shows).</summary>
    public class RichEditCommandBarButtonItem : BarButtonItem {
        protected RichEditCommandBarButtonItem(string caption, RichEditCommandKind commandId) {
            Caption = caption;
            CommandId = commandId;
            ItemClick += (s, e) => { if(Control != null && CommandId != RichEditCommandKind.None) Control.ExecuteCommand(CommandId); };
        }
        public RichEditCommandKind CommandId { get; private set; }
        public RichEditControl Control { get; set; }
    }
    /// <summary>A bar of the editor's commands.</summary>
    public class RichEditControlBar : Bar {
        protected RichEditControlBar(string text) { Text = text; }
        public RichEditControl Control { get; set; }
    }
    public class FileNewItem : RichEditCommandBarButtonItem { public FileNewItem() : base("New", RichEditCommandKind.FileNew) { } }
    public class FileOpenItem : RichEditCommandBarButtonItem { public FileOpenItem() : base("Open", RichEditCommandKind.FileOpen) { } }
    public class FileSaveItem : RichEditCommandBarButtonItem { public FileSaveItem() : base("Save", RichEditCommandKind.FileSave) { } }
    public class FileSaveAsItem : RichEditCommandBarButtonItem { public FileSaveAsItem() : base("Save As", RichEditCommandKind.FileSaveAs) { } }
    public class UndoItem : RichEditCommandBarButtonItem { public UndoItem() : base("Undo", RichEditCommandKind.Undo) { } }
    public class RedoItem : RichEditCommandBarButtonItem { public RedoItem() : base("Redo", RichEditCommandKind.Redo) { } }
    public class PasteItem : RichEditCommandBarButtonItem { public PasteItem() : base("Paste", RichEditCommandKind.PasteSelection) { } }
    public class CutItem : RichEditCommandBarButtonItem { public CutItem() : base("Cut", RichEditCommandKind.CutSelection) { } }
    public class CopyItem : RichEditCommandBarButtonItem { public CopyItem() : base("Copy", RichEditCommandKind.CopySelection) { } }
    /// <summary>
    /// This and every other item built with RichEditCommandKind.None run no command, so clicking
    /// Font, Bold, Bullets, the alignment buttons, Table, the picture items or Hyperlink does
    /// nothing, unlike DevExpress, where these change the formatting or insert the object.
    /// </summary>
    public class ChangeFontNameItem : RichEditCommandBarButtonItem { public ChangeFontNameItem() : base("Font", RichEditCommandKind.None) { } }
    public class ChangeFontSizeItem : RichEditCommandBarButtonItem { public ChangeFontSizeItem() : base("Font Size", RichEditCommandKind.None) { } }
    public class ToggleFontBoldItem : RichEditCommandBarButtonItem { public ToggleFontBoldItem() : base("Bold", RichEditCommandKind.None) { } }
    public class ToggleFontItalicItem : RichEditCommandBarButtonItem { public ToggleFontItalicItem() : base("Italic", RichEditCommandKind.None) { } }
    public class ToggleFontUnderlineItem : RichEditCommandBarButtonItem { public ToggleFontUnderlineItem() : base("Underline", RichEditCommandKind.None) { } }
    public class ChangeFontColorItem : RichEditCommandBarButtonItem { public ChangeFontColorItem() : base("Font Color", RichEditCommandKind.None) { } }
    public class ChangeFontHighlightColorItem : RichEditCommandBarButtonItem { public ChangeFontHighlightColorItem() : base("Text Highlight Color", RichEditCommandKind.None) { } }
    public class ClearFormattingItem : RichEditCommandBarButtonItem { public ClearFormattingItem() : base("Clear Formatting", RichEditCommandKind.None) { } }
    public class ShowFontFormItem : RichEditCommandBarButtonItem { public ShowFontFormItem() : base("Font...", RichEditCommandKind.None) { } }
    public class ToggleBulletedListItem : RichEditCommandBarButtonItem { public ToggleBulletedListItem() : base("Bullets", RichEditCommandKind.None) { } }
    public class ToggleNumberingListItem : RichEditCommandBarButtonItem { public ToggleNumberingListItem() : base("Numbering", RichEditCommandKind.None) { } }
    public class DecreaseIndentItem : RichEditCommandBarButtonItem { public DecreaseIndentItem() : base("Decrease Indent", RichEditCommandKind.None) { } }
    public class IncreaseIndentItem : RichEditCommandBarButtonItem { public IncreaseIndentItem() : base("Increase Indent", RichEditCommandKind.None) { } }
    public class ToggleParagraphAlignmentLeftItem : RichEditCommandBarButtonItem { public ToggleParagraphAlignmentLeftItem() : base("Align Left", RichEditCommandKind.None) { } }
    public class ToggleParagraphAlignmentCenterItem : RichEditCommandBarButtonItem { public ToggleParagraphAlignmentCenterItem() : base("Center", RichEditCommandKind.None) { } }
    public class ToggleParagraphAlignmentRightItem : RichEditCommandBarButtonItem { public ToggleParagraphAlignmentRightItem() : base("Align Right", RichEditCommandKind.None) { } }
    public class ToggleParagraphAlignmentJustifyItem : RichEditCommandBarButtonItem { public ToggleParagraphAlignmentJustifyItem() : base("Justify", RichEditCommandKind.None) { } }
    public class ShowParagraphFormItem : RichEditCommandBarButtonItem { public ShowParagraphFormItem() : base("Paragraph...", RichEditCommandKind.None) { } }
    public class InsertTableItem : RichEditCommandBarButtonItem { public InsertTableItem() : base("Table", RichEditCommandKind.None) { } }
    public class InsertPictureItem : RichEditCommandBarButtonItem { public InsertPictureItem() : base("Inline Picture", RichEditCommandKind.None) { } }
    public class InsertFloatingPictureItem : RichEditCommandBarButtonItem { public InsertFloatingPictureItem() : base("Picture", RichEditCommandKind.None) { } }
    public class InsertHyperlinkItem : RichEditCommandBarButtonItem { public InsertHyperlinkItem() : base("Hyperlink", RichEditCommandKind.None) { } }
    public class InsertMergeFieldItem : RichEditCommandBarButtonItem { public InsertMergeFieldItem() : base("Insert Merge Field", RichEditCommandKind.InsertMailMergeField) { } }
    /// <summary>
    /// View Merged Data also has no command and never toggles ViewMergedData, whereas in DevExpress
    /// it switches between field codes and merged values.
    /// </summary>
    public class ToggleViewMergedDataItem : RichEditCommandBarButtonItem { public ToggleViewMergedDataItem() : base("View Merged Data", RichEditCommandKind.None) { } }
    public class CommonBar : RichEditControlBar { public CommonBar() : base("Common") { } }
    public class FileInfoBar : RichEditControlBar { public FileInfoBar() : base("File Info") { } }
    public class ClipboardBar : RichEditControlBar { public ClipboardBar() : base("Clipboard") { } }
    public class FontBar : RichEditControlBar { public FontBar() : base("Font") { } }
    public class ParagraphBar : RichEditControlBar { public ParagraphBar() : base("Paragraph") { } }
    public class StylesBar : RichEditControlBar { public StylesBar() : base("Styles") { } }
    public class EditingBar : RichEditControlBar { public EditingBar() : base("Editing") { } }
    public class PagesBar : RichEditControlBar { public PagesBar() : base("Pages") { } }
    public class TablesBar : RichEditControlBar { public TablesBar() : base("Tables") { } }
    public class IllustrationsBar : RichEditControlBar { public IllustrationsBar() : base("Illustrations") { } }
    public class LinksBar : RichEditControlBar { public LinksBar() : base("Links") { } }
    public class HeaderFooterBar : RichEditControlBar { public HeaderFooterBar() : base("Header Footer") { } }
    public class TextBar : RichEditControlBar { public TextBar() : base("Text") { } }
    public class SymbolsBar : RichEditControlBar { public SymbolsBar() : base("Symbols") { } }
    public class TableStyleOptionsBar : RichEditControlBar { public TableStyleOptionsBar() : base("Table Style Options") { } }
    public class TableStylesBar : RichEditControlBar { public TableStylesBar() : base("Table Styles") { } }
    public class TableDrawBordersBar : RichEditControlBar { public TableDrawBordersBar() : base("Table Draw Borders") { } }
    public class TableTableBar : RichEditControlBar { public TableTableBar() : base("Table Table") { } }
    public class TableRowsAndColumnsBar : RichEditControlBar { public TableRowsAndColumnsBar() : base("Table Rows And Columns") { } }
    public class TableMergeBar : RichEditControlBar { public TableMergeBar() : base("Table Merge") { } }
    public class TableCellSizeBar : RichEditControlBar { public TableCellSizeBar() : base("Table Cell Size") { } }
    public class TableAlignmentBar : RichEditControlBar { public TableAlignmentBar() : base("Table Alignment") { } }
    public class FloatingPictureShapeStylesBar : RichEditControlBar { public FloatingPictureShapeStylesBar() : base("Floating Picture Shape Styles") { } }
    public class FloatingPictureArrangeBar : RichEditControlBar { public FloatingPictureArrangeBar() : base("Floating Picture Arrange") { } }
    public class MailMergeBar : RichEditControlBar { public MailMergeBar() : base("Mail Merge") { } }
    public class FileRibbonPage : RibbonPage { public FileRibbonPage() : base("File") { } }
    public class CommonRibbonPageGroup : RibbonPageGroup { public CommonRibbonPageGroup() : base("Common") { } }
    public class InfoRibbonPageGroup : RibbonPageGroup { public InfoRibbonPageGroup() : base("Info") { } }
    public class HomeRibbonPage : RibbonPage { public HomeRibbonPage() : base("Home") { } }
    public class ClipboardRibbonPageGroup : RibbonPageGroup { public ClipboardRibbonPageGroup() : base("Clipboard") { } }
    public class FontRibbonPageGroup : RibbonPageGroup { public FontRibbonPageGroup() : base("Font") { } }
    public class ParagraphRibbonPageGroup : RibbonPageGroup { public ParagraphRibbonPageGroup() : base("Paragraph") { } }
    public class StylesRibbonPageGroup : RibbonPageGroup { public StylesRibbonPageGroup() : base("Styles") { } }
    public class EditingRibbonPageGroup : RibbonPageGroup { public EditingRibbonPageGroup() : base("Editing") { } }
    public class InsertRibbonPage : RibbonPage { public InsertRibbonPage() : base("Insert") { } }
    public class PagesRibbonPageGroup : RibbonPageGroup { public PagesRibbonPageGroup() : base("Pages") { } }
    public class TablesRibbonPageGroup : RibbonPageGroup { public TablesRibbonPageGroup() : base("Tables") { } }
    public class IllustrationsRibbonPageGroup : RibbonPageGroup { public IllustrationsRibbonPageGroup() : base("Illustrations") { } }
    public class LinksRibbonPageGroup : RibbonPageGroup { public LinksRibbonPageGroup() : base("Links") { } }
    public class HeaderFooterRibbonPageGroup : RibbonPageGroup { public HeaderFooterRibbonPageGroup() : base("Header & Footer") { } }
    public class TextRibbonPageGroup : RibbonPageGroup { public TextRibbonPageGroup() : base("Text") { } }
    public class SymbolsRibbonPageGroup : RibbonPageGroup { public SymbolsRibbonPageGroup() : base("Symbols") { } }
    public class TableDesignRibbonPage : RibbonPage { public TableDesignRibbonPage() : base("Design") { } }
    public class TableStyleOptionsRibbonPageGroup : RibbonPageGroup { public TableStyleOptionsRibbonPageGroup() : base("Table Style Options") { } }
    public class TableStylesRibbonPageGroup : RibbonPageGroup { public TableStylesRibbonPageGroup() : base("Table Styles") { } }
    public class TableDrawBordersRibbonPageGroup : RibbonPageGroup { public TableDrawBordersRibbonPageGroup() : base("Borders") { } }
    public class TableLayoutRibbonPage : RibbonPage { public TableLayoutRibbonPage() : base("Layout") { } }
    public class TableTableRibbonPageGroup : RibbonPageGroup { public TableTableRibbonPageGroup() : base("Table") { } }
    public class TableRowsAndColumnsRibbonPageGroup : RibbonPageGroup { public TableRowsAndColumnsRibbonPageGroup() : base("Rows & Columns") { } }
    public class TableMergeRibbonPageGroup : RibbonPageGroup { public TableMergeRibbonPageGroup() : base("Merge") { } }
    public class TableCellSizeRibbonPageGroup : RibbonPageGroup { public TableCellSizeRibbonPageGroup() : base("Cell Size") { } }
    public class TableAlignmentRibbonPageGroup : RibbonPageGroup { public TableAlignmentRibbonPageGroup() : base("Alignment") { } }
    public class FloatingPictureToolsFormatPage : RibbonPage { public FloatingPictureToolsFormatPage() : base("Format") { } }
    public class FloatingPictureShapeStylesRibbonPageGroup : RibbonPageGroup { public FloatingPictureShapeStylesRibbonPageGroup() : base("Shape Styles") { } }
    public class FloatingPictureArrangeRibbonPageGroup : RibbonPageGroup { public FloatingPictureArrangeRibbonPageGroup() : base("Arrange") { } }
    public class MailingsRibbonPage : RibbonPage { public MailingsRibbonPage() : base("Mail Merge") { } }
    public class MailMergeRibbonPageGroup : RibbonPageGroup { public MailMergeRibbonPageGroup() : base("Mail Merge") { } }
    /// <summary>Makes the bars (and ribbon pages, one group per bar) of the toolbar types, with their items linked to the editor.</summary>
    public static class RichEditUIFactory {
        /// <summary>
        /// Only seven toolbar types have bars here; PageLayout, References, Review, View and
        /// HeaderFooter give none, so even All builds no bars or pages for them, while DevExpress
        /// builds those as well.
        /// </summary>
        static readonly Dictionary<RichEditToolbarType, Type[]> barsOfToolbar = new Dictionary<RichEditToolbarType, Type[]> {
            { RichEditToolbarType.File, new[] { typeof(CommonBar), typeof(FileInfoBar) } },
            { RichEditToolbarType.Home, new[] { typeof(ClipboardBar), typeof(FontBar), typeof(ParagraphBar), typeof(StylesBar), typeof(EditingBar) } },
            { RichEditToolbarType.Insert, new[] { typeof(PagesBar), typeof(TablesBar), typeof(IllustrationsBar), typeof(LinksBar), typeof(HeaderFooterBar), typeof(TextBar), typeof(SymbolsBar) } },
            { RichEditToolbarType.TableDesign, new[] { typeof(TableStyleOptionsBar), typeof(TableStylesBar), typeof(TableDrawBordersBar) } },
            { RichEditToolbarType.TableLayout, new[] { typeof(TableTableBar), typeof(TableRowsAndColumnsBar), typeof(TableMergeBar), typeof(TableCellSizeBar), typeof(TableAlignmentBar) } },
            { RichEditToolbarType.FloatingPicture, new[] { typeof(FloatingPictureShapeStylesBar), typeof(FloatingPictureArrangeBar) } },
            { RichEditToolbarType.MailMerge, new[] { typeof(MailMergeBar) } },
        };
        /// <summary>
        /// Bars missing from this table, such as FileInfoBar, StylesBar, EditingBar, PagesBar,
        /// TextBar, SymbolsBar and every table and picture bar, get no items and stay empty, as do
        /// their ribbon groups; the DevExpress bars carry their buttons.
        /// </summary>
        static readonly Dictionary<Type, Type[]> itemsOfBar = new Dictionary<Type, Type[]> {
            { typeof(CommonBar), new[] { typeof(FileNewItem), typeof(FileOpenItem), typeof(FileSaveItem), typeof(FileSaveAsItem), typeof(UndoItem), typeof(RedoItem) } },
            { typeof(ClipboardBar), new[] { typeof(PasteItem), typeof(CutItem), typeof(CopyItem) } },
            { typeof(FontBar), new[] { typeof(ChangeFontNameItem), typeof(ChangeFontSizeItem), typeof(ToggleFontBoldItem), typeof(ToggleFontItalicItem), typeof(ToggleFontUnderlineItem), typeof(ChangeFontColorItem), typeof(ChangeFontHighlightColorItem), typeof(ClearFormattingItem), typeof(ShowFontFormItem) } },
            { typeof(ParagraphBar), new[] { typeof(ToggleBulletedListItem), typeof(ToggleNumberingListItem), typeof(DecreaseIndentItem), typeof(IncreaseIndentItem), typeof(ToggleParagraphAlignmentLeftItem), typeof(ToggleParagraphAlignmentCenterItem), typeof(ToggleParagraphAlignmentRightItem), typeof(ToggleParagraphAlignmentJustifyItem), typeof(ShowParagraphFormItem) } },
            { typeof(TablesBar), new[] { typeof(InsertTableItem) } },
            { typeof(IllustrationsBar), new[] { typeof(InsertPictureItem), typeof(InsertFloatingPictureItem) } },
            { typeof(LinksBar), new[] { typeof(InsertHyperlinkItem) } },
            { typeof(MailMergeBar), new[] { typeof(InsertMergeFieldItem), typeof(ToggleViewMergedDataItem) } },
        };
        static readonly Dictionary<RichEditToolbarType, Tuple<Type, Type[]>> pageOfToolbar = new Dictionary<RichEditToolbarType, Tuple<Type, Type[]>> {
            { RichEditToolbarType.File, Tuple.Create(typeof(FileRibbonPage), new[] { typeof(CommonRibbonPageGroup), typeof(InfoRibbonPageGroup) }) },
            { RichEditToolbarType.Home, Tuple.Create(typeof(HomeRibbonPage), new[] { typeof(ClipboardRibbonPageGroup), typeof(FontRibbonPageGroup), typeof(ParagraphRibbonPageGroup), typeof(StylesRibbonPageGroup), typeof(EditingRibbonPageGroup) }) },
            { RichEditToolbarType.Insert, Tuple.Create(typeof(InsertRibbonPage), new[] { typeof(PagesRibbonPageGroup), typeof(TablesRibbonPageGroup), typeof(IllustrationsRibbonPageGroup), typeof(LinksRibbonPageGroup), typeof(HeaderFooterRibbonPageGroup), typeof(TextRibbonPageGroup), typeof(SymbolsRibbonPageGroup) }) },
            { RichEditToolbarType.TableDesign, Tuple.Create(typeof(TableDesignRibbonPage), new[] { typeof(TableStyleOptionsRibbonPageGroup), typeof(TableStylesRibbonPageGroup), typeof(TableDrawBordersRibbonPageGroup) }) },
            { RichEditToolbarType.TableLayout, Tuple.Create(typeof(TableLayoutRibbonPage), new[] { typeof(TableTableRibbonPageGroup), typeof(TableRowsAndColumnsRibbonPageGroup), typeof(TableMergeRibbonPageGroup), typeof(TableCellSizeRibbonPageGroup), typeof(TableAlignmentRibbonPageGroup) }) },
            { RichEditToolbarType.FloatingPicture, Tuple.Create(typeof(FloatingPictureToolsFormatPage), new[] { typeof(FloatingPictureShapeStylesRibbonPageGroup), typeof(FloatingPictureArrangeRibbonPageGroup) }) },
            { RichEditToolbarType.MailMerge, Tuple.Create(typeof(MailingsRibbonPage), new[] { typeof(MailMergeRibbonPageGroup) }) },
        };
        static IEnumerable<BarButtonItem> CreateItems(Type barType, RichEditControl control) {
            Type[] itemTypes;
            if(!itemsOfBar.TryGetValue(barType, out itemTypes)) yield break;
            foreach(Type itemType in itemTypes) {
                var item = (RichEditCommandBarButtonItem)Activator.CreateInstance(itemType);
                item.Control = control;
                yield return item;
            }
        }
        public static IList<Bar> CreateBars(RichEditControl control, RichEditToolbarType toolbarType) {
            var result = new List<Bar>();
            foreach(var pair in barsOfToolbar.Where(p => (toolbarType & p.Key) == p.Key)) {
                foreach(Type barType in pair.Value) {
                    var bar = (RichEditControlBar)Activator.CreateInstance(barType);
                    bar.Control = control;
                    foreach(BarButtonItem item in CreateItems(barType, control)) bar.ItemLinks.Add(item);
                    result.Add(bar);
                }
            }
            return result;
        }
        public static IList<RibbonPage> CreatePages(RichEditControl control, RichEditToolbarType toolbarType) {
            var result = new List<RibbonPage>();
            foreach(var pair in pageOfToolbar.Where(p => (toolbarType & p.Key) == p.Key)) {
                var page = (RibbonPage)Activator.CreateInstance(pair.Value.Item1);
                Type[] barTypes = barsOfToolbar[pair.Key];
                for(int i = 0; i < pair.Value.Item2.Length; i++) {
                    var group = (RibbonPageGroup)Activator.CreateInstance(pair.Value.Item2[i]);
                    foreach(BarButtonItem item in CreateItems(barTypes[i], control)) group.ItemLinks.Add(item);
                    page.Groups.Add(group);
                }
                result.Add(page);
            }
            return result;
        }
    }
}
