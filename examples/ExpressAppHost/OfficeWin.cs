// Example host, part for fragment 013 (run under Xvfb): a WinForms application with the office module's rich-text property editors; a note's text edited and stored as RTF, HTML and OpenXML, then read back.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Office.Win;
using DevExpress.ExpressApp.Win;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.XtraBars;
using DevExpress.XtraRichEdit;
using DevExpress.Xpo;

namespace ExpressAppHost {
    /// <summary>
    /// Persistent note with one body member for each storage format the rich-text editor writes;
    /// the body names are the ones in MemberNames, from which CreateNoteView builds one editor per
    /// body.
    /// </summary>
    public class Note : XPObject {
        public Note(Session session) : base(session) { }
        public string Title { get; set; }
        /// <summary>Kept as RTF (the default format of a string member).</summary>
        public string RtfBody { get; set; }
        /// <summary>Kept as HTML (the model says so).</summary>
        public string HtmlBody { get; set; }
        /// <summary>Kept as an OpenXML document (a byte[] member).</summary>
        public byte[] DocxBody { get; set; }
    }
    /// <summary>The host's module for the office fragment: the Note class, the fragment's controllers and the rich-text settings of the model.</summary>
    public class ExampleOfficeModule : ModuleBase {
        protected override IEnumerable<Type> GetDeclaredExportedTypes() { return new[] { typeof(Note) }; }
        /// <summary>
        /// The rich-text controllers are declared by this module itself, so GetControllerTypes in
        /// Run lists them next to those of the required system module.
        /// </summary>
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            return new[] { typeof(RichTextServiceController), typeof(MenuManagerController), typeof(RichEditActionsController), typeof(ShowDocumentInPopupController),
                typeof(MailMergeController), typeof(RichTextGridController) };
        }
        /// <summary>
        /// ExampleWinApplication adds only this module, so the WinForms system module enters the
        /// application through this requirement.
        /// </summary>
        protected override ModuleTypeList GetRequiredModuleTypesCore() { return new ModuleTypeList(typeof(SystemWindowsFormsModule)); }
        /// <summary>
        /// These extensions add the storage format to model members, editor settings to property
        /// editors and bar layout to the options node; CreateNoteView casts a model member to
        /// IModelRichTextFormatSettings, and that cast depends on the first extender.
        /// </summary>
        public override void ExtendModelInterfaces(ModelInterfaceExtenders extenders) {
            base.ExtendModelInterfaces(extenders);
            extenders.Add<IModelMember, IModelRichTextFormatSettings>();
            extenders.Add<IModelPropertyEditor, IModelRichTextPropertyEditorSettings>();
            extenders.Add<IModelOptions, IModelBarManagerLayout>();
        }
    }
    /// <summary>
    /// Shares ExampleApplication.Layer, so the note committed in Run's first object space is found
    /// by key in the later ones.
    /// </summary>
    public class ExampleWinApplication : WinApplication {
        public ExampleWinApplication() {
            ApplicationName = "Express App Host (WinForms office)";
            ObjectSpaceProviders.Add(new XPObjectSpaceProvider(ExampleApplication.Layer));
        }
        protected override void AddModules(ModuleList modules) { modules.Add(new ExampleOfficeModule()); }
    }
    static class OfficeWinExample {
        /// <summary>
        /// Sets the order of the editors in the view and on the form; each name must be a member of
        /// Note, because CreateNoteView looks each one up in Note's type info.
        /// </summary>
        static readonly string[] MemberNames = { "RtfBody", "HtmlBody", "DocxBody" };
        /// <summary>
        /// Creates a note, edits its three bodies in a shown form and commits them, reads them back
        /// in a fresh view, then lists the bars of a bar-based editor; each phase uses its own
        /// object space over the shared layer.
        /// </summary>
        public static void Run() {
            Console.WriteLine();
            Console.WriteLine("== 013 WinForms office module (rich-text property editors)");
            var application = new ExampleWinApplication();
            application.Setup();
            foreach(ModuleBase module in application.Modules) Console.WriteLine("module     " + module.GetType().FullName);
            foreach(Type type in application.GetControllerTypes()) Console.WriteLine("controller " + type.FullName);
            // The generated detail view node of Note; CreateNoteView reuses its property editor
            // nodes or adds missing ones, and both views in Run are built from it.
            IModelDetailView modelView = (IModelDetailView)application.FindModelView("Note_DetailView");
            Console.WriteLine("FormStyle = " + ((IModelOptionsWin)application.Model.Options).FormStyle + ", default toolbar = " + RichTextPropertyEditor.DefaultRichEditToolbarType);

            object key;
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                Note note = objectSpace.CreateObject<Note>();
                note.Title = "Minutes";
                objectSpace.CommitChanges();
                key = note.Oid;
            }
            // Edit: the user types into each editor; leaving the editor (Validating) stores the document in the member's format.
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                var note = (Note)objectSpace.GetObjectByKey(typeof(Note), key);
                DetailView view = CreateNoteView(application, objectSpace, note, modelView);
                // The editors' controls are hosted on a plain form that is shown, and DoEvents
                // then handles pending messages, so the controls exist and are laid out before the
                // ribbons are read and text is inserted.
                var form = new Form { Text = "Note", Width = 800, Height = 600 };
                Frame frame = application.CreateFrame();
                frame.SetView(view);
                view.CreateControls();
                foreach(RichTextPropertyEditor editor in view.GetItems<RichTextPropertyEditor>()) {
                    var control = (Control)editor.Control;
                    // Each control is docked to the top with a fixed height of 180, so the three
                    // editors stack on the form.
                    control.Dock = DockStyle.Top;
                    control.Height = 180;
                    form.Controls.Add(control);
                }
                form.Show();
                Application.DoEvents();
                Console.WriteLine("MenuManagerController: ribbon pages " + string.Join(", ", view.GetItems<RichTextPropertyEditor>().SelectMany(e => ((Control)e.Control).Controls.OfType<DevExpress.XtraBars.Ribbon.RibbonControl>())
                    .SelectMany(r => r.Pages.Select(p => p.Text + (p.Category != null ? " [" + p.Category.Text + "]" : "")))));
                foreach(RichTextPropertyEditor editor in view.GetItems<RichTextPropertyEditor>()) {
                    RichEditControl rich = editor.RichEditControl;
                    // The inserted text contains '<', '>' and '&', so the stored HTML and OpenXML
                    // show how each format escapes those characters.
                    rich.InsertText("Meeting of " + editor.PropertyName + Environment.NewLine + "Agreed: ship <v2> & celebrate.");
                    Console.WriteLine(editor.PropertyName + ": editor " + editor.ValueStorage.GetType().Name + ", modified after typing = " + rich.Modified);
                    // OnValidating is protected on Control, so reflection calls it to raise
                    // Validating as leaving the editor would; the Modified values printed before
                    // and after show the effect of storing the document into the member.
                    typeof(Control).GetMethod("OnValidating", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(rich, new object[] { new CancelEventArgs() });
                    Console.WriteLine("  after Validating: modified = " + rich.Modified);
                }
                Console.WriteLine("Stored RtfBody:  " + Shorten(note.RtfBody));
                Console.WriteLine("Stored HtmlBody: " + note.HtmlBody);
                // DocxBody is opened as a zip package: the parts it lists and the text of
                // word/document.xml show what the editor stored for the byte[] member.
                using(var zip = new ZipArchive(new MemoryStream(note.DocxBody), ZipArchiveMode.Read)) {
                    Console.WriteLine("Stored DocxBody: " + note.DocxBody.Length + " bytes, parts " + string.Join(", ", zip.Entries.Select(e => e.FullName)));
                    using(var reader = new StreamReader(zip.GetEntry("word/document.xml").Open())) Console.WriteLine("  word/document.xml: " + Shorten(reader.ReadToEnd()));
                }
                // The context menu of the editor gets the popup controller's item.
                var popupMenu = view.GetItems<RichTextPropertyEditor>().First().RichEditControl.ShowPopupMenu();
                Console.WriteLine("Context menu: " + string.Join(", ", popupMenu.Items.Select(i => i.Caption)));
                // Committing after the Validating calls writes all three bodies to the layer, so
                // the read-back object space below finds them.
                objectSpace.CommitChanges();
                form.Close();
            }
            // Read back: a new view of the stored note shows the same text from each format.
            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                var note = (Note)objectSpace.GetObjectByKey(typeof(Note), key);
                DetailView view = CreateNoteView(application, objectSpace, note, modelView);
                Frame frame = application.CreateFrame();
                frame.SetView(view);
                view.CreateControls();
                // For each stored format the fresh editor's text is printed with line breaks shown
                // as " / ", together with its Modified flag right after loading.
                foreach(RichTextPropertyEditor editor in view.GetItems<RichTextPropertyEditor>()) {
                    Console.WriteLine("Read back " + editor.PropertyName + ": '" + editor.RichEditControl.Document.Text.Replace(Environment.NewLine, " / ") + "', modified = " + editor.RichEditControl.Modified);
                }
            }
            // The bars of an editor shown with bars instead of a ribbon: the visible bars and their items.
            using(var rich = new RichEditControl()) {
                // The | combines the default toolbar flags with MailMerge, so the mail-merge bars
                // are created together with the default ones.
                BarManager bars = BarsCreator.CreateBarManager(rich, RichTextPropertyEditor.DefaultRichEditToolbarType | RichEditToolbarType.MailMerge);
                foreach(Bar bar in bars.Bars.Where(b => b.Visible)) {
                    // The bar name is padded to 16 characters, and its dock row and column give
                    // its place among the docked bars.
                    Console.WriteLine(string.Format("Bar {0,-16} row {1} col {2}: {3}", bar.BarName, bar.DockRow, bar.DockCol, string.Join(", ", bar.ItemLinks.Cast<BarItemLink>().Select(l => l.Item.Caption))));
                }
                Console.WriteLine("Hidden bars: " + bars.Bars.Count(b => !b.Visible));
            }
            application.Dispose();
        }
        /// <summary>The note's detail view with a rich-text property editor for each body member (the HTML one set to HTML in the model).</summary>
        static DetailView CreateNoteView(XafApplication application, IObjectSpace objectSpace, Note note, IModelDetailView modelView) {
            // The generated items are cleared, so the view holds only the three rich-text editors
            // added below.
            DetailView view = application.CreateDetailView(objectSpace, note);
            view.Items.Clear();
            foreach(string memberName in MemberNames) {
                // An existing item node is reused and a missing one is added, so calling this for
                // the second view adds no duplicate nodes: the first call adds any missing item,
                // and the second finds it.
                IModelPropertyEditor item = (IModelPropertyEditor)modelView.Items[memberName] ?? ((ModelNode)modelView.Items).AddNode<IModelPropertyEditor>(memberName);
                item.PropertyName = memberName;
                // First throws if the application model holds no class for Note.
                var modelClass = (ModelNode)application.Model.BOModel.First(c => c.TypeInfo != null && c.TypeInfo.Type == typeof(Note));
                IModelMember member = (IModelMember)modelClass.GetNode(memberName) ?? modelClass.AddNode<IModelMember>(memberName);
                member.Name = memberName;
                // The model member is bound to Note's member info from the types info, which is
                // how the editor finds the property it reads and writes.
                member.MemberInfo = application.TypesInfo.FindTypeInfo(typeof(Note)).FindMember(memberName);
                item.ModelMember = member;
                // Only HtmlBody gets an explicit format; the other two keep the defaults of their
                // member types.
                if(memberName == "HtmlBody") ((IModelRichTextFormatSettings)item.ModelMember).DocumentStorageFormat = DocumentStorageFormat.Html;
                view.AddItem(new RichTextPropertyEditor(typeof(Note), item));
            }
            return view;
        }
        /// <summary>
        /// Makes text fit on one line: null becomes "", CR is removed, LF becomes a space, and
        /// anything longer than 160 characters is cut, so a 200-character text gives 160 characters
        /// plus "...", 163 in all.
        /// </summary>
        static string Shorten(string text) {
            text = (text ?? "").Replace("\r", "").Replace("\n", " ");
            return text.Length > 160 ? text.Substring(0, 160) + "..." : text;
        }
    }
}
