/*
 * Adds Open and Save As actions to object views that hold exactly one rich text property editor,
 * and sends the frame's Print and Print Preview to that editor's RichEditControl. OnActivated
 * finds the editor, turns the actions on and hooks PrintingController. OnViewControlsCreated
 * replaces the control's command factory service with a wrapper, and waits for ControlCreated if
 * the control does not exist yet. OnDeactivated turns the actions off and unhooks printing. Both
 * actions start inactive, so views with zero or several editors never show them.
 */
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrintingLinks;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Localization;

namespace DevExpress.ExpressApp.Office.Win {
    public class RichEditActionsController : ObjectViewController {
        /// <summary>
        /// A single key in the Active lists of both actions and of PageSetupAction, so activation
        /// and deactivation toggle the same entry.
        /// </summary>
        const string actionRichTextFlag = "ContainsRichText";

        /// <summary>
        /// Null when the view has zero or several rich text editors; the action and print handlers
        /// use it without checking.
        /// </summary>
        RichTextPropertyEditor richEditPropertyEditor = null;
        /// <summary>
        /// Kept so that OnDeactivated unhooks the same controller it subscribed to.
        /// </summary>
        PrintingController printingController = null;

        public SimpleAction SaveAsAction { get; private set; }
        public SimpleAction OpenAction { get; private set; }

        public RichEditActionsController() {
            InitSaveAsAction();
            InitOpenAction();
        }
        protected override void OnActivated() {
            base.OnActivated();
            // When no single editor exists, the actions keep the false entries set at construction
            // or at deactivation.
            richEditPropertyEditor = GetRichEditPropertyEditor();
            if(richEditPropertyEditor != null) {
                SaveAsAction.Active[actionRichTextFlag] = true;
                OpenAction.Active[actionRichTextFlag] = true;
                CustomizePrintActions();
            }
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            richEditPropertyEditor = GetRichEditPropertyEditor();
            if(richEditPropertyEditor != null) {
                // The control may not exist yet; in that case the replacement waits for the
                // editor's ControlCreated event.
                if(richEditPropertyEditor.RichEditControl != null) {
                    DisableSaveAction(richEditPropertyEditor.RichEditControl);
                } else {
                    richEditPropertyEditor.ControlCreated += RichEditPropertyEditor_ControlCreated;
                }
            }
        }
        protected virtual void DisableSaveAction(RichEditControl richEditControl) {
            Guard.ArgumentNotNull(richEditControl, "richEditControl");
            // The wrapper gets the control's current factory service before ReplaceService swaps
            // that service out.
            XafRichEditCommandFactoryService commandFactioryService = new XafRichEditCommandFactoryService(richEditControl, richEditControl.GetService<DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService>());
            richEditControl.ReplaceService<DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService>(commandFactioryService);
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            SaveAsAction.Active[actionRichTextFlag] = false;
            OpenAction.Active[actionRichTextFlag] = false;
            if(printingController != null) {
                printingController.CustomPrint -= PrintingController_CustomPrint;
                printingController.CustomShowPrintPreview -= PrintingController_CustomShowPrintPreview;
                // RemoveItem drops the key instead of setting it to true, so afterwards only the
                // other keys decide whether Page Setup is active.
                printingController.PageSetupAction.Active.RemoveItem(actionRichTextFlag);
            }
        }
        protected void InitOpenAction() {
            OpenAction = new SimpleAction();
            // The caption comes from the rich edit localizer, so it follows that library's
            // localized text.
            OpenAction.Caption = XtraRichEditLocalizer.GetString(XtraRichEditStringId.Caption_CommandOpenFile);
            OpenAction.Category = "ObjectsCreation";
            OpenAction.Id = "RichEdit_Open";
            OpenAction.ImageName = "MenuBar_Open";
            OpenAction.QuickAccess = false;
            OpenAction.Execute += OpenAction_Execute;
            // Starts inactive; OnActivated turns it on only when the view has exactly one rich
            // text editor.
            OpenAction.Active[actionRichTextFlag] = false;
            Actions.Add(OpenAction);
        }
        protected void InitSaveAsAction() {
            SaveAsAction = new SimpleAction();
            SaveAsAction.Caption = XtraRichEditLocalizer.GetString(XtraRichEditStringId.Caption_CommandSaveFileAs);
            SaveAsAction.Category = "Save";
            SaveAsAction.Id = "SaveAs";
            SaveAsAction.ImageName = "MenuBar_Save";
            SaveAsAction.QuickAccess = false;
            SaveAsAction.Execute += SaveAsAction_Execute;
            SaveAsAction.Active[actionRichTextFlag] = false;
            Actions.Add(SaveAsAction);
        }
        RichTextPropertyEditor GetRichEditPropertyEditor() {
            var editors = RichTextPropertyEditorHelper.GetRichTextPropertyEditors(View);
            // Zero or several editors give null, which keeps the actions and print hooks off.
            return editors.Count() == 1 ? editors.First() : null;
        }
        void RichEditPropertyEditor_ControlCreated(object sender, System.EventArgs e) {
            var richEditorPropertyEditor = (RichTextPropertyEditor)sender;
            if(richEditorPropertyEditor.RichEditControl != null) {
                DisableSaveAction(richEditPropertyEditor.RichEditControl);
            }
            // Unsubscribes after the first event, so the handler runs once.
            richEditPropertyEditor.ControlCreated -= RichEditPropertyEditor_ControlCreated;
        }
        void CustomizePrintActions() {
            printingController = Frame.GetController<PrintingController>();
            if(printingController != null) {
                printingController.CustomPrint += PrintingController_CustomPrint;
                printingController.CustomShowPrintPreview += PrintingController_CustomShowPrintPreview;
                // Page Setup stays hidden while the rich text print handlers are in place.
                printingController.PageSetupAction.Active[actionRichTextFlag] = false;
            }
        }

        private void OpenAction_Execute(object sender, SimpleActionExecuteEventArgs e) {
            richEditPropertyEditor.RichEditControl.LoadDocument();
            // After the load, WriteValue pushes the control's new content into the bound property.
            richEditPropertyEditor.WriteValue();
        }
        private void SaveAsAction_Execute(object sender, SimpleActionExecuteEventArgs e) {
            richEditPropertyEditor.RichEditControl.SaveDocumentAs();
        }
        void PrintingController_CustomShowPrintPreview(object sender, CustomShowPrintPreviewEventArgs e) {
            // When printing is unavailable, Handled stays false and the preview is left to the
            // printing controller.
            if(richEditPropertyEditor.RichEditControl.IsPrintingAvailable) {
                // Each call builds a new link on a new PrintingSystem, with the control as its
                // component.
                PrintableComponentLink link = new PrintableComponentLink(new PrintingSystem());
                link.Component = richEditPropertyEditor.RichEditControl;
                link.ShowRibbonPreview(richEditPropertyEditor.RichEditControl.LookAndFeel);
                e.Handled = true;
            }
        }
        void PrintingController_CustomPrint(object sender, HandledEventArgs e) {
            if(richEditPropertyEditor.RichEditControl.IsPrintingAvailable) {
                PrintableComponentLink link = new PrintableComponentLink(new PrintingSystem());
                link.Component = richEditPropertyEditor.RichEditControl;
                link.PrintDlg();
                // Marks the print request as served by this handler.
                e.Handled = true;
            }
        }
    }
}
