/*
 * Attaches rich text editing toolbars, either a ribbon or classic bars, to the rich text property
 * editors of the current view and keeps them in step with focus. When the view's controls exist,
 * the controller collects the editors, picks one menu manager type for all of them and sets up
 * each editor, at once or when its control is created. In ribbon mode a single ribbon is built
 * once, its pages are moved into a contextual category, and it is merged into the detail view's
 * ribbon and the main form's ribbon. Enter, Leave and one-shot UpdateUI handlers then show or hide
 * that category and pick the selected page. OnActivated must run before setup, because setup
 * requires the RichTextServiceController it fetches; OnDeactivated clears the shared state.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.ExpressApp.Win.Templates;
using DevExpress.Persistent.Base;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Commands;
using DevExpress.XtraBars.Docking2010;
using DevExpress.XtraBars.Docking2010.Views;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Native;
using DevExpress.XtraRichEdit.UI;
using System.Windows.Forms;
using System.Linq;
using DevExpress.XtraRichEdit.Commands;

namespace DevExpress.ExpressApp.Office.Win {
	public class MenuManagerController : ObjectViewController {
		RichEditBarController richEditBarController;
		MenuManagerType managerType;
		IEnumerable<RichTextPropertyEditor> richEditors = null;
		RibbonControl ribbonControl = null;
		String richTextContextTabName;
		RibbonPage defaultRichPage = null;
		RichTextServiceController serviceController;
		public event EventHandler<CustomizeRichEditToolbarTypeEventArgs> CustomizeRichEditToolbarType;
		public MenuManagerController() {
			// The category name comes from the localized "Captions" group. An empty or missing
			// localization falls back to "RichText", so ribbon category lookups always have a
			// usable name.
			this.richTextContextTabName = CaptionHelper.GetLocalizedText("Captions", "RichTextContextTabName");
			if(string.IsNullOrEmpty(this.richTextContextTabName)) {
				this.richTextContextTabName = "RichText";
			}
		}
		/// <summary>
		/// For a nested frame, the ribbon form is the form that hosts the template control.
		/// Otherwise the frame's template must itself be a RibbonForm. In every other case the
		/// method returns null.
		/// </summary>
		private RibbonForm GetDetailViewRibbonForm() {
			RibbonForm ribbonForm = null;
			NestedFrame nestedFrame = Frame as NestedFrame;
			if(nestedFrame != null) {
				ContainerControl containerControl = nestedFrame.Template as ContainerControl;
				if(containerControl != null) {
					ribbonForm = containerControl.ParentForm as RibbonForm;
				}
			}
			else if(Frame != null) {
				ribbonForm = Frame.Template as RibbonForm;
			}
			return ribbonForm;
		}
		private RibbonControl GetDetailViewRibbon() {
			RibbonForm ribbonForm = GetDetailViewRibbonForm();
			if(ribbonForm == null) { return null; }
			return ribbonForm.Ribbon;
		}
		/// <summary>
		/// If the detail view's ribbon form sits inside another RibbonForm, such as an MDI parent,
		/// that outer form is the main one. Otherwise the detail form is the main form, and with no
		/// detail form the result is null.
		/// </summary>
		private RibbonForm GetMainRibbonForm() {
			RibbonForm detailViewRibbonForm = GetDetailViewRibbonForm();
			RibbonForm result = detailViewRibbonForm;
			if(detailViewRibbonForm != null) {
				RibbonForm parentRibbon = detailViewRibbonForm.ParentForm as RibbonForm;
				if(parentRibbon != null) {
					result = parentRibbon;
				}
			}
			return result;
		}
		private RibbonControl GetMainRibbon() {
			RibbonForm ribbonForm = GetMainRibbonForm();
			if(ribbonForm == null) { return null; }
			return ribbonForm.Ribbon;
		}
		protected RibbonControl RibbonControl { get { return ribbonControl; } }
		/// <summary>
		/// Editors whose control does not exist yet are set up later through ControlCreated.
		/// managerType is computed once here for all editors, so every editor gets the same kind of
		/// menu.
		/// </summary>
		private void CreateMenuManager() {
			richEditors = RichTextPropertyEditorHelper.GetRichTextPropertyEditors(View);
			ribbonControl = null;
			managerType = GetMenuManagerType(richEditors);
			foreach(RichTextPropertyEditor richEditor in richEditors) {
				if(richEditor.Control == null) {
					richEditor.ControlCreated += new EventHandler<EventArgs>(RichEditor_ControlCreated);
				}
				else {
					InitializeRichEditControl(richEditor);
				}
			}
		}
		private void InitializeRichEditControl(RichTextPropertyEditor richEditor) {
			// Editors with MenuManagerType.None get no menu, but they still get service setup.
			// Guard throws if OnActivated has not supplied the service controller.
			if(richEditor.MenuManagerType != MenuManagerType.None) {
				switch(managerType) {
					case MenuManagerType.Ribbon:
						CreateRibbon(richEditor);
						break;
					case MenuManagerType.Bars:
						CreateBars(richEditor);
						break;
				}
			}
			Guard.ArgumentNotNull(serviceController, "RichTextServiceController");
			serviceController.SetupRichEditControl(richEditor, richEditor.RichEditControl);
		}
		private MenuManagerType GetMenuManagerType(IEnumerable<RichTextPropertyEditor> richEditors) {
			MenuManagerType result = MenuManagerType.None;
			// Ribbon wins whenever any editor asks for it, except inside a popup form. There, Bars
			// is used if any editor asks for bars. For example, one Ribbon editor and one Bars
			// editor give Ribbon in a normal window and Bars in a popup; editors that are all None
			// give None.
			if(!(Frame.Template is PopupForm) && richEditors.Any(p => p.MenuManagerType == MenuManagerType.Ribbon)) {
				result = MenuManagerType.Ribbon;
			}
			else if(richEditors.Any(p => p.MenuManagerType == MenuManagerType.Bars)) {
				result = MenuManagerType.Bars;
			}
			return result;
		}
		protected virtual void CreateBars(RichTextPropertyEditor richEditor) {
			const int MailMergeBarId = 32;
			// OR-ing in bit 32 forces the mail merge bar to be created. For example, a customized
			// toolbar type of 5 becomes 37. HideMailMergeBar then hides that bar when the object
			// type doesn't support mail merge.
			RichEditToolbarType toolbarType = GetRichEditToolbarType() | (RichEditToolbarType)MailMergeBarId;
			BarManager barManager = BarsCreator.CreateBarManager(richEditor.RichEditControl, toolbarType);
			barManager.EndCustomization += new EventHandler(BarManager_EndCustomization);
			barManager.Form = (Control)richEditor.Control;
			// A saved layout is restored after the bar manager is attached to the editor's
			// control. HideMailMergeBar runs after the restore, so its visibility setting is the
			// one that takes effect.
			Stream layout = GetBarManagerLayout();
			if(layout != null) {
				barManager.RestoreLayoutFromStream(layout);
			}
			HideMailMergeBar(barManager);
		}
		private void HideMailMergeBar(BarManager barManager) {
			if(!typeof(IRichTextMailMergeData).IsAssignableFrom(View.ObjectTypeInfo.Type)) {
				foreach(Bar bar in barManager.Bars) {
					if(bar is MailMergeBar)
						bar.Visible = false;
				}
			}
		}
		/// <summary>
		/// The layout lives in the application model options as a base64 string, written by
		/// BarManager_EndCustomization. The result is null when the options don't implement
		/// IModelBarManagerLayout or the string is empty.
		/// </summary>
		private Stream GetBarManagerLayout() {
			IModelBarManagerLayout barManagerLayout = Application.Model.Application.Options as IModelBarManagerLayout;
			Stream result = null;
			if(barManagerLayout != null) {
				string layout = barManagerLayout.BarManagerLayout;
				if(!string.IsNullOrEmpty(layout)) {
					result = new MemoryStream(Convert.FromBase64String(layout));
				}
			}
			return result;
		}
		private void CreateRibbon(RichTextPropertyEditor richEditor) {
			// Only the first editor builds the ribbon and bar controller and performs the merge.
			// Later editors reuse the same ribbonControl, and the bar controller is retargeted to
			// whichever editor gains focus.
			if(ribbonControl == null) {
				ribbonControl = CreateRibbonCore(richEditor.RichEditControl);
				richEditBarController = ((IBarControllerOwner)richEditor.RichEditControl).BarController;
				richEditBarController.Control = richEditor.RichEditControl;
				MergeRibbons();
			}
			richEditor.CurrentObjectChanged += new EventHandler<EventArgs>(RichTextPropertyEditor_CurrentObjectChanged);
			((Control)richEditor.Control).Controls.Add(ribbonControl);
			RichEditControl richControl = richEditor.RichEditControl;
			richControl.Leave += new EventHandler(RichEditControl_Leave);
			richControl.Enter += new EventHandler(RichEditControl_Enter);
			// This one-shot handler runs on the editor's first UI update. It hides the rich text
			// category unless a rich editor already has focus.
			richControl.UpdateUI += new EventHandler(RichEditControl_UpdateUI_Leave);
		}
		private void CreateContextualTabs(RibbonControl ribbonControl) {
			// The method does nothing if the category already exists. A snapshot of the default
			// category's pages is taken with ToArray before the pages are moved. The top-level
			// Pages are cleared and the new category is inserted first.
			if(ribbonControl != null && ribbonControl.PageCategories.GetCategoryByText(richTextContextTabName) == null) {
				RibbonPageCategory cat = new RibbonPageCategory(richTextContextTabName, Color.LightPink, false);
				foreach(RibbonPage page in ribbonControl.DefaultPageCategory.Pages.ToArray()) {
					cat.Pages.Add(page);
				}
				ribbonControl.Pages.Clear();
				ribbonControl.PageCategories.Insert(0, cat);
			}
		}
		private void SelectRibbonPage() {
			RibbonControl mainRibbon = GetMainRibbon();
			if(mainRibbon != null) {
				SetVisibleToRichTextCategory(mainRibbon, true);
				// The remembered page may belong to an earlier merge, so it is looked up again by
				// type and caption. If that lookup fails or the page is hidden, the method falls
				// back to the Mailings or Home page.
				if(defaultRichPage != null) {
					defaultRichPage = GetUpdatedPage(defaultRichPage);
				}
				if(defaultRichPage == null || !defaultRichPage.Visible) {
					defaultRichPage = GetRichEditDefaultPage(mainRibbon);
				}
				mainRibbon.SelectedPage = defaultRichPage;
			}
		}
		private void SetVisibleToRichTextCategory(RibbonControl mainRibbon, bool visibility) {
			if(mainRibbon != null) {
				RibbonPageCategory richTextCategory = mainRibbon.MergedCategories.GetCategoryByText(richTextContextTabName);
				if(richTextCategory != null) {
					richTextCategory.Visible = visibility;
				}
			}
		}
		private RibbonPage GetMDIChildrenSelectedPage() {
			RibbonPage selectedMdiChildrenPage = null;
			RibbonForm ribbonForm = GetMainRibbonForm();
			if(ribbonForm != null) {
				Form activeMdiChildForm = ribbonForm.ActiveMdiChild;
				if(activeMdiChildForm is DevExpress.XtraBars.Ribbon.RibbonForm) {
					RibbonForm ribbonActiveMdiChildForm = (DevExpress.XtraBars.Ribbon.RibbonForm)activeMdiChildForm;
					if(ribbonActiveMdiChildForm.Ribbon != null && ribbonActiveMdiChildForm.Ribbon.SelectedPage != null) {
						selectedMdiChildrenPage = GetUpdatedPage(ribbonActiveMdiChildForm.Ribbon.SelectedPage);
					}
				}
			}
			return selectedMdiChildrenPage;
		}
		/// <summary>
		/// Matches a page by exact runtime type and caption, first among the main ribbon's own
		/// pages and then in each merged category. It returns null when there is no main ribbon or
		/// no match.
		/// </summary>
		private RibbonPage GetUpdatedPage(RibbonPage selectedPage) {
			RibbonPage newPage = null;
			RibbonControl ribbon = GetMainRibbon();
			if(ribbon != null) {
				newPage = ribbon.Pages
					.FirstOrDefault(p => p.GetType() == selectedPage.GetType() && p.Text == selectedPage.Text);
				if(newPage == null) {
					foreach(RibbonPageCategory category in ribbon.MergedCategories) {
						RibbonPage page = category.Pages
							.FirstOrDefault(p => p.GetType() == selectedPage.GetType() && p.Text == selectedPage.Text);
						if(page != null) {
							newPage = page;
							break;
						}
					}
				}
			}
			return newPage;
		}
		private RibbonPage GetRichEditDefaultPage(RibbonControl mainRibbon) {
			RibbonPage result = null;
			RibbonPageCategory richTextCategory = mainRibbon.MergedCategories.GetCategoryByText(richTextContextTabName);
			if(richTextCategory != null) {
				// Mail merge objects open on the Mailings page and all others on the Home page.
				// The result is null if the category has not been merged into the main ribbon.
				if(View != null && View.ObjectTypeInfo != null && typeof(IRichTextMailMergeData).IsAssignableFrom(View.ObjectTypeInfo.Type)) {
					result = richTextCategory.Pages.FirstOrDefault(p => p is MailingsRibbonPage);
				}
				else {
					result = richTextCategory.Pages.FirstOrDefault(p => p is HomeRibbonPage);
				}
			}
			return result;
		}
		private void SelectDefaultPage() {
			// Nothing is selected here. Despite the name, the method only hides the merged rich
			// text category on the main ribbon and every category of the editor ribbon.
			SetVisibleToRichTextCategory(GetMainRibbon(), false);
			if(ribbonControl != null) {
				foreach(RibbonPageCategory cat in ribbonControl.PageCategories) {
					cat.Visible = false;
				}
			}
		}
		private bool RichEditorIsActive() {
			bool result = false;
			RibbonForm ribbonForm = GetMainRibbonForm();
			if(ribbonForm != null) {
				Form form = ribbonForm.FindForm();
				if(form != null && form.ActiveControl != null) {
					// Focus anywhere inside the main ribbon counts as active, so clicking a ribbon
					// command doesn't hide the rich text tabs. Otherwise the ActiveControl chain
					// is searched for an editor.
					if(ribbonForm.Ribbon != null && ControlFromRibbon(ribbonForm.Ribbon, form.ActiveControl)) {
						result = true;
					}
					else {
						result = RichEditorIsActive(form.ActiveControl);
					}
				}
			}
			return result;
		}
		/// <summary>
		/// Recurses down nested ActiveControl links until it finds a RichEditControl or
		/// RichEditorContainer, or reaches a control that is not a container.
		/// </summary>
		private bool RichEditorIsActive(Control control) {
			bool result = (control is RichEditControl) || (control is RichEditorContainer);
			if(!result && control != null && control is ContainerControl) {
				result = RichEditorIsActive(((ContainerControl)control).ActiveControl);
			}
			return result;
		}
		/// <summary>
		/// A depth-first search of the control tree under mainControl, including mainControl
		/// itself.
		/// </summary>
		private bool ControlFromRibbon(Control mainControl, Control activeControl) {
			if(mainControl == activeControl) {
				return true;
			}
			foreach(Control control in mainControl.Controls) {
				if(control == activeControl) {
					return true;
				}
				else if(control.Controls.Count > 0 && ControlFromRibbon(control, activeControl)) {
					return true;
				}
			}
			return false;
		}
		private bool ControlFromActiveForm(RichEditControl richEditControl) {
			RibbonForm ribbonForm = GetMainRibbonForm();
			if(ribbonForm != null && richEditControl != null) {
				Form richEditForm = ((ContainerControl)richEditControl.Parent).ParentForm;
				Form activeForm = ribbonForm.FindForm().ActiveControl as Form;
				// The result is true when the main form's active control is not a child form, or
				// when it is the form that holds this editor. Leaving an editor therefore hides
				// the tabs only if the focus change happened within the editor's own form.
				return activeForm == null || activeForm == richEditForm;
			}
			return false;
		}
		private void ChangeSelectedRichInRibbon(RichEditControl richEditControl) {
			if(richEditBarController != null) {
				richEditBarController.RichEditControl = richEditControl;
			}
		}
		protected virtual void MergeRibbons() {
			RibbonControl mainRibbonControl = GetMainRibbon();
			if(mainRibbonControl != null && ribbonControl != null) {
				RibbonControl detailViewRibbonControl = GetDetailViewRibbon();
				// Another ribbon is already merged into the main ribbon, so that merge is undone
				// and redone with the rich ribbon included. The selected page is restored at the
				// end. When the detail ribbon differs from the main one, merging nests: rich
				// ribbon into detail, then detail into main.
				if(mainRibbonControl.MergedRibbon != null && mainRibbonControl.MergedRibbon != ribbonControl) {
					RibbonPage selectedPage = mainRibbonControl.SelectedPage;
					mainRibbonControl.UnMergeRibbon();
					RibbonControl ribbonControlToMerge = ((mainRibbonControl != detailViewRibbonControl) ? detailViewRibbonControl : ribbonControl);
					if(mainRibbonControl != detailViewRibbonControl) {
						detailViewRibbonControl.MergeRibbon(ribbonControl);
						ribbonControlToMerge = detailViewRibbonControl;
					}
					mainRibbonControl.MergeRibbon(ribbonControlToMerge);
					mainRibbonControl.SelectedPage = selectedPage;
				}
				else {
					// With no foreign merge on the main ribbon, only the detail view ribbon
					// receives the rich ribbon.
					detailViewRibbonControl.MergeRibbon(ribbonControl);
				}
			}
		}
		protected virtual void UnMergeRibbon() {
			RibbonControl ribbon = GetDetailViewRibbon();
			if(ribbon != null) {
				ribbon.UnMergeRibbon();
			}
		}
		protected virtual RibbonControl CreateRibbonCore(RichEditControl richEditControl) {
			RichEditToolbarType toolbarType = GetRichEditToolbarType();
			RibbonProvider ribbonProvider = new RibbonProvider(richEditControl);
			RibbonControl result = ribbonProvider.CreateRibbon(toolbarType);
			CreateContextualTabs(result);
			return result;
		}
		private RichEditToolbarType GetRichEditToolbarType() {
			RichEditToolbarType result = RichTextPropertyEditor.DefaultRichEditToolbarType;
			// Every subscriber shares one args object, so with several handlers the last value
			// written wins. With no handlers, the editor default is used.
			if(CustomizeRichEditToolbarType != null) {
				CustomizeRichEditToolbarTypeEventArgs e = new CustomizeRichEditToolbarTypeEventArgs();
				e.RichEditToolbarType = RichTextPropertyEditor.DefaultRichEditToolbarType;
				CustomizeRichEditToolbarType(this, e);
				result = e.RichEditToolbarType;
			}
			return result;
		}
		/// <summary>
		/// Saves the customized layout back to the model as base64 so that GetBarManagerLayout can
		/// restore it next time.
		/// </summary>
		void BarManager_EndCustomization(object sender, EventArgs e) {
			BarManager manager = sender as BarManager;
			MemoryStream memoryStream = new MemoryStream();
			manager.SaveLayoutToStream(memoryStream);
			IModelBarManagerLayout barManagerLayout = Application.Model.Application.Options as IModelBarManagerLayout;
			if(barManagerLayout != null) {
				barManagerLayout.BarManagerLayout = Convert.ToBase64String(memoryStream.ToArray());
			}
		}
		private void Frame_TemplateChanged(object sender, EventArgs e) {
			// A new template means the old merge is stale. In tabbed MDI, the ViewChanging and
			// ViewChanged handlers move the DocumentActivated subscription from the old documents
			// view to the new one.
			UnMergeRibbon();
			IDocumentsHostWindow form = GetMainRibbonForm() as IDocumentsHostWindow;
			if(((IModelOptionsWin)Application.Model.Options).UIType == UIType.TabbedMDI && form != null) {
				form.DocumentManager.ViewChanging += new ViewEventHandler(DocumentManager_ViewChanging);
				form.DocumentManager.ViewChanged += new ViewEventHandler(DocumentManager_ViewChanged);
			}
		}
		private void DocumentManager_ViewChanging(object sender, ViewEventArgs args) {
			args.View.DocumentActivated -= new DocumentEventHandler(View_DocumentActivated);
		}
		private void DocumentManager_ViewChanged(object sender, ViewEventArgs args) {
			args.View.DocumentActivated += new DocumentEventHandler(View_DocumentActivated);
		}
		private void View_DocumentActivated(object sender, DocumentEventArgs e) {
			// Reselects, on the main ribbon, the page that the newly activated child form had
			// selected. This can be null when no matching page is found.
			GetMainRibbon().SelectedPage = GetMDIChildrenSelectedPage();
		}
		void RichTextPropertyEditor_CurrentObjectChanged(object sender, EventArgs e) {
			RichTextPropertyEditor editor = sender as RichTextPropertyEditor;
			if(editor != null) {
				((RichEditControl)editor.RichEditControl).UpdateUI += new EventHandler(RichEditControl_UpdateUI);
			}
		}
		void RichEditor_ControlCreated(object sender, EventArgs e) {
			InitializeRichEditControl((RichTextPropertyEditor)sender);
		}
		void RichEditControl_Enter(object sender, EventArgs e) {
			RichEditControl richEditControl = (RichEditControl)sender;
			// The editor that gains focus becomes the target of the shared ribbon's commands.
			SVGIconsRemover.Execute<object>(() => {
				ChangeSelectedRichInRibbon(richEditControl);
				return null;
			});
			// Page selection is deferred to the next UI update. The ribbon is also shown now if
			// focus already counts as being in a rich editor.
			richEditControl.UpdateUI += new EventHandler(RichEditControl_UpdateUI_Enter);
			if(RichEditorIsActive()) {
				ShowRichTextRibbon();
			}
		}
		private void ShowRichTextRibbon() {
			RibbonControl mainRibbon = GetMainRibbon();
			if(mainRibbon != null) {
				SetVisibleToRichTextCategory(mainRibbon, true);
				if(ribbonControl != null) {
					RibbonPageCategory richTextCategory = ribbonControl.PageCategories.GetCategoryByText(richTextContextTabName);
					if(richTextCategory != null) {
						richTextCategory.Visible = true;
					}
					// The first page in TotalPageCategory is selected, but only when that category
					// has pages.
					if(ribbonControl.TotalPageCategory != null && ribbonControl.TotalPageCategory.Pages.Count > 0) {
						ribbonControl.SelectedPage = ribbonControl.TotalPageCategory.Pages[0];
					}
				}
			}
		}
		void RichEditControl_Leave(object sender, EventArgs e) {
			RichEditControl richEditControl = (RichEditControl)sender;
			richEditControl.UpdateUI += new EventHandler(RichEditControl_UpdateUI_Leave);
			RibbonControl currentRibbon = GetMainRibbon();
			// The main ribbon's current page is remembered so that SelectRibbonPage can restore it
			// when an editor regains focus.
			defaultRichPage = (currentRibbon != null) ? currentRibbon.SelectedPage : null;
			// The category is hidden now only if focus moved within the editor's form and not to
			// another editor. The one-shot UpdateUI handler checks again later.
			if(ControlFromActiveForm(richEditControl) && !RichEditorIsActive()) {
				SelectDefaultPage();
			}
		}
		void RichEditControl_UpdateUI(object sender, EventArgs e) {
			RichEditControl richEditControl = (RichEditControl)sender;
			// Each UpdateUI handler removes itself first, so it reacts to a single update per
			// subscription.
			richEditControl.UpdateUI -= new EventHandler(RichEditControl_UpdateUI);
			if(RichEditorIsActive()) {
				SelectRibbonPage();
			}
			else {
				SelectDefaultPage();
			}
		}
		void RichEditControl_UpdateUI_Leave(object sender, EventArgs e) {
			RichEditControl richEditControl = (RichEditControl)sender;
			richEditControl.UpdateUI -= new EventHandler(RichEditControl_UpdateUI_Leave);
			if(!RichEditorIsActive()) {
				SelectDefaultPage();
			}
		}
		void RichEditControl_UpdateUI_Enter(object sender, EventArgs e) {
			RichEditControl richEditControl = (RichEditControl)sender;
			richEditControl.UpdateUI -= new EventHandler(RichEditControl_UpdateUI_Enter);
			if(RichEditorIsActive()) {
				SelectRibbonPage();
			}
		}
		protected override void OnFrameAssigned() {
			base.OnFrameAssigned();
			Frame.TemplateChanged += new EventHandler(Frame_TemplateChanged);
		}
		protected override void OnDeactivated() {
			// Clears the shared ribbon, editor list, remembered page and service controller. It
			// also unsubscribes the ControlCreated, CurrentObjectChanged and TemplateChanged
			// handlers.
			ribbonControl = null;
			richEditBarController = null;
			if(richEditors != null) {
				foreach(RichTextPropertyEditor richEditor in richEditors) {
					richEditor.ControlCreated -= new EventHandler<EventArgs>(RichEditor_ControlCreated);
					richEditor.CurrentObjectChanged -= new EventHandler<EventArgs>(RichTextPropertyEditor_CurrentObjectChanged);
				}
			}
			richEditors = null;
			defaultRichPage = null;
			serviceController = null;
			Frame.TemplateChanged -= new EventHandler(Frame_TemplateChanged);
			base.OnDeactivated();
		}
		protected override void OnActivated() {
			base.OnActivated();
			// Fetches the service controller that InitializeRichEditControl requires. This runs
			// before OnViewControlsCreated starts setup.
			serviceController = Frame.GetController<RichTextServiceController>();
		}
		protected override void OnViewControlsCreated() {
			base.OnViewControlsCreated();
			CreateMenuManager();
		}
	}
}
