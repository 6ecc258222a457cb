/*
 * A window-level hub that builds rich text ribbon forms and lets subscribers customize each
 * RichEditControl. CreatePreviewForm creates a form, runs the control customization on the form's
 * editor, and then raises CustomCreateRichTextRibbonForm. Handlers of that event can swap the form
 * that is returned. Other controllers call SetupRichEditControl directly for their own controls.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class RichTextServiceController : WindowController {
        public event EventHandler<CustomRichTextRibbonFormEventArgs> CustomCreateRichTextRibbonForm;
        public event EventHandler<CustomizeRichEditEventArgs> CustomizeRichEditControl;

        public RichTextRibbonForm CreatePreviewForm() {
            RichTextRibbonForm richTextRibbonForm = new RichTextRibbonForm();
            CustomRichTextRibbonFormEventArgs eventArgs = new CustomRichTextRibbonFormEventArgs();
            eventArgs.RichTextRibbonForm = richTextRibbonForm;
            // The control is customized before the form event is raised, so a replacement form
            // supplied by a handler does not get this setup.
            SetupRichEditControl(richTextRibbonForm, richTextRibbonForm.RichEditControl);
            OnCustomCreateRichTextRibbonForm(eventArgs);
            return eventArgs.RichTextRibbonForm;
        }
        public void SetupRichEditControl(object source, RichEditControl richEditControl) {
            CustomizeRichEditEventArgs eventArgs = new CustomizeRichEditEventArgs(richEditControl);
            OnCustomizeRichEditControl(source, eventArgs);
            // Cleared after the handlers run, so changes they make do not leave the control marked
            // as modified.
            richEditControl.Modified = false;
        }
        protected virtual void OnCustomCreateRichTextRibbonForm(CustomRichTextRibbonFormEventArgs eventArgs) {
            if(CustomCreateRichTextRibbonForm != null) {
                CustomCreateRichTextRibbonForm(this, eventArgs);
            }
        }
        protected virtual void OnCustomizeRichEditControl(object sender, CustomizeRichEditEventArgs eventArgs) {
            if(CustomizeRichEditControl != null) {
                // The given source is passed as the sender, not this controller.
                CustomizeRichEditControl(sender, eventArgs);
            }
        }
    }
}
