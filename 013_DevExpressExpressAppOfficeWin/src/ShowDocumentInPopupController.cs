/*
 * Adds a Show In Popup item to the context menu of each rich text editor in a detail view, and
 * opens that document in a modal ribbon form. The form comes from RichTextServiceController. It
 * receives the parent's document and read-only state, and for mail-merge records also the data
 * source and an image provider. When the form closes, the user is asked whether to copy the edits
 * back to the parent. OnActivated must run before a menu click, because the form code needs the
 * service controller it caches.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Win.Utils;
using DevExpress.Office.Services;
using DevExpress.Persistent.Base;
using DevExpress.Utils;
using DevExpress.Utils.Menu;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Menu;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.ExpressApp.Office.Win {
    public class ShowDocumentInPopupController : ViewController<DetailView> {
        private const string showInPopupImageName = "Context_Menu_Show_In_Popup";
        /// <summary>
        /// Cached on activation; CreateRibbonForm and CustomizeRibbonForm throw through Guard if
        /// the frame has none.
        /// </summary>
        RichTextServiceController serviceController;

        protected override void OnActivated() {
            base.OnActivated();
            serviceController = Frame.GetController<RichTextServiceController>();
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            foreach(RichTextPropertyEditor editor in RichTextPropertyEditorHelper.GetRichTextPropertyEditors(View)) {
                // Editors whose controls do not exist yet are hooked when ControlCreated fires.
                if(editor.Control == null) {
                    editor.ControlCreated += Editor_ControlCreated;
                } else {
                    InitializeRichEditControl(editor.RichEditControl);
                }
            }
        }
        protected virtual void CustomizeRibbonForm(RichTextRibbonForm ribbonForm, RichEditControl parentRichEditControl) {
            Guard.ArgumentNotNull(serviceController, "RichTextServiceController");
            // Captures both controls, so closing can copy the popup's edits back to the parent.
            ribbonForm.FormClosing += delegate(object s, FormClosingEventArgs e) {
                AskConfirmation(e, ribbonForm.RichEditControl, parentRichEditControl);
            };
            // Built from the popup control's current command service together with the parent
            // control.
            XafRichEditCommandFactoryService commandFactioryService = new XafRichEditCommandFactoryService(ribbonForm.RichEditControl, ribbonForm.RichEditControl.GetService<DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService>(), parentRichEditControl, false);
            // Mail-merge wiring needs the parent's merge options, a view, and a current object
            // that is mail-merge data with a DataType.
            if(parentRichEditControl.Options != null && parentRichEditControl.Options.MailMerge != null && View != null) {
                IRichTextMailMergeData richTextData = View.CurrentObject as IRichTextMailMergeData;
                if(richTextData != null && richTextData.DataType != null) {
                    // The popup uses the same data source as the parent.
                    ribbonForm.RichEditControl.Options.MailMerge.DataSource = parentRichEditControl.Options.MailMerge.DataSource;
                    DevExpress.ExpressApp.DC.ITypeInfo typeInfo = Application.TypesInfo.FindTypeInfo(richTextData.DataType);
                    commandFactioryService.TargetTypeInfo = typeInfo;
                    var uriStreamService = ribbonForm.RichEditControl.GetService<IUriStreamService>();
                    // The cast requires the parent's data source to be an IList; a data source of
                    // another type throws here.
                    ImageStreamProvider imageStreamProvider = new ImageStreamProvider(ribbonForm.RichEditControl.Options.MailMerge, (System.Collections.IList)parentRichEditControl.Options.MailMerge.DataSource, typeInfo);
                    uriStreamService.RegisterProvider(imageStreamProvider);
                }
            }
            // Replaced only after the mail-merge branch has had the chance to set TargetTypeInfo
            // on the factory.
            ribbonForm.RichEditControl.ReplaceService<DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService>(commandFactioryService);
            // Runs the service controller's customization, with this controller as the sender,
            // before the parent's content is loaded.
            serviceController.SetupRichEditControl(this, ribbonForm.RichEditControl);
            // Content is copied through OpenXml bytes, so edits in the popup stay there until
            // closing copies them back.
            ribbonForm.RichEditControl.OpenXmlBytes = parentRichEditControl.OpenXmlBytes;
            ribbonForm.RichEditControl.ReadOnly = parentRichEditControl.ReadOnly;
        }
        void InitializeRichEditControl(RichEditControl parentRichEditControl) {
            parentRichEditControl.PopupMenuShowing += RichEditControl_PopupMenuShowing;
        }
        void Editor_ControlCreated(object sender, EventArgs e) {
            var editor = (RichTextPropertyEditor)sender;
            InitializeRichEditControl(editor.RichEditControl);
        }
        void RichEditControl_PopupMenuShowing(object sender, PopupMenuShowingEventArgs e) {
            // Passes the control whose menu is opening, so the item's click targets that control.
            CustomizePopupMenu((RichEditControl)sender, e.Menu);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXHelpExclude(true)]
        protected void CustomizePopupMenu(RichEditControl richEditControl, RichEditPopupMenu menu) {
            Guard.ArgumentNotNull(menu, "menu");
            DXMenuItem menuItem = new DXMenuItem();
            // The click opens the popup for the control whose menu was shown.
            menuItem.Click += delegate(object clickSender, EventArgs clickEventArgs) {
                ShowInRibbonForm(richEditControl);
            };
            ImageInfo imageInfo = ImageLoader.Instance.GetImageInfo(showInPopupImageName);
            // The icon is loaded by name and fitted to 16 by 16 pixels.
            ImageOptionsHelper.AssignImage(menuItem.ImageOptions, imageInfo, new System.Drawing.Size(16, 16), true);
            menuItem.Caption = CaptionHelper.GetLocalizedText("Captions", "ShowInPopup");
            menu.Items.Add(menuItem);
        }
        private void ShowInRibbonForm(RichEditControl parentRichEditControl) {
            RichTextRibbonForm form = CreateRibbonForm();
            CustomizeRibbonForm(form, parentRichEditControl);
            // ShowDialog blocks until the form closes, so the closing handler runs before Dispose.
            form.ShowDialog();
            form.Dispose();
        }
        protected virtual RichTextRibbonForm CreateRibbonForm() {
            Guard.ArgumentNotNull(serviceController, "RichTextServiceController");
            return serviceController.CreatePreviewForm();
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXHelpExclude(true)]
        protected void AskConfirmation(FormClosingEventArgs closingEventArgs, RichEditControl richEditControlSource, RichEditControl richEditControlDestination) {
            Guard.ArgumentNotNull(closingEventArgs, "closingEventArgs");
            Guard.ArgumentNotNull(richEditControlSource, "richEditControlSource");
            Guard.ArgumentNotNull(richEditControlDestination, "richEditControlDestination");
            // A popup with no changes closes without a prompt.
            if(richEditControlSource.Modified) {
                ConfirmationResult confirmationResult = Application.AskConfirmation(ConfirmationType.NeedSaveChanges);
                switch(confirmationResult) {
                    case ConfirmationResult.Yes:
                        // Yes copies the popup's document into the parent control.
                        richEditControlDestination.OpenXmlBytes = richEditControlSource.OpenXmlBytes;
                        // Modified is set later through BeginInvoke on the parent control, so the
                        // parent ends up marked as changed after the copy.
                        richEditControlDestination.BeginInvoke((Action)delegate {
                            richEditControlDestination.Modified = true;
                        });
                        break;
                    // Cancel keeps the popup open; No, or any other result, closes it and drops
                    // the edits.
                    case ConfirmationResult.Cancel:
                        closingEventArgs.Cancel = true;
                        break;
                }
            }
        }
    }
}
