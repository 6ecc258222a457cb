/*
 * Controls how IDashboardData objects are edited. While the controller is active the regular edit
 * path is turned off, and a Show Designer action opens the dashboard in edit mode instead. By
 * default that action shows a popup detail view in its own object space, with a Close-only dialog,
 * and refreshes the calling view when the popup closes. When the module's DesignerDisplayMode is
 * NewTab, the action gets client script that opens the edit-mode viewer in a new browser tab. That
 * script is rebuilt on each selection change.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.SystemModule;
using DevExpress.Persistent.Base;
using System;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public partial class WebEditDashboardController : ViewController {
		public const string EnabledInDashboard = "EnabledInDashboard";
		public const string ShowDesignerActionId = "ShowDashboardDesigner";
		private PopupWindowShowAction showDesignerAction;
		public WebEditDashboardController() {
			TargetObjectType = typeof(IDashboardData);
			showDesignerAction = new PopupWindowShowAction(this, ShowDesignerActionId, PredefinedCategory.Edit);
			// Available only with exactly one object selected.
			showDesignerAction.SelectionDependencyType = SelectionDependencyType.RequireSingleObject;
			showDesignerAction.ImageName = "Action_Dashboard_ShowDesigner";
			showDesignerAction.CustomizePopupWindowParams += ShowDesignerAction_CustomizePopupWindowParams;
		}
		public PopupWindowShowAction ShowDesignerAction {
			get { return showDesignerAction; }
		}
		protected override void OnActivated() {
			base.OnActivated();
			UpdateActionState();
			// Switched back on in OnDeactivated, so the AllowEdit and EditAction flags hold only
			// while this controller is active.
			EnableEdit(false);
			DashboardsAspNetModule dashboardsAspNetModule = Application.Modules.FindModule<DashboardsAspNetModule>();
			if (dashboardsAspNetModule != null && dashboardsAspNetModule.DesignerDisplayMode == DesignerDisplayMode.NewTab) {
				SetupOpenDesignerInSeparateTab();
				View.SelectionChanged += View_SelectionChanged;
			}
		}
		protected override void OnDeactivated() {
			EnableEdit(true);
			View.SelectionChanged -= View_SelectionChanged;
			base.OnDeactivated();
		}
		void ShowDesignerAction_CustomizePopupWindowParams(object sender, CustomizePopupWindowParamsEventArgs e) {
			// A separate object space keeps the designer's changes apart from the calling view;
			// the current object is loaded into it again.
			IObjectSpace securedObjectSpace = Application.CreateObjectSpace(View.ObjectTypeInfo.Type);
			object objectInNewObjectSpace = securedObjectSpace.GetObject(View.CurrentObject);
			e.View = Application.CreateDetailView(securedObjectSpace, objectInNewObjectSpace);
			e.View.Closed += PopupDashboardView_Closed;
			((DetailView)e.View).ViewEditMode = ViewEditMode.Edit;
			e.View.Caption = CaptionHelper.GetLocalizedText("Captions", "DashboardDesigner");
			e.DialogController = Application.CreateController<WebDashboardDialogController>();
		}
		void PopupDashboardView_Closed(object sender, EventArgs e) {
			// Edits are saved in the popup's object space, so the calling view reloads its own to
			// show them.
			RefreshView();
		}
		void RefreshView() {
			if (Frame != null && Frame.View != null && Frame.View.ObjectSpace != null) {
				Frame.View.ObjectSpace.Refresh();
			}
		}
		void View_SelectionChanged(object sender, EventArgs e) {
			SetupOpenDesignerInSeparateTab();
		}
		bool IsCustomDashboardDetailView() {
			// Detail views other than DashboardViewer_DetailView keep their usual edit settings.
			return View is DetailView && View.Id != "DashboardViewer_DetailView";
		}
		void EnableEdit(bool enabled) {
			if (!IsCustomDashboardDetailView()) {
				View.AllowEdit.SetItemValue(EnabledInDashboard, enabled);
				ListViewController listViewController = Frame.GetController<ListViewController>();
				if (listViewController != null) {
					listViewController.EditAction.Active.SetItemValue(EnabledInDashboard, enabled);
				}
			}
		}
		void SetupOpenDesignerInSeparateTab() {
			// With zero or several objects selected, the earlier client script is left unchanged.
			if (View.SelectedObjects.Count == 1) {
				ViewShortcut viewShortcut = new ViewShortcut("DashboardViewer_DetailView", ObjectSpace.GetKeyValueAsString(View.SelectedObjects[0]));
				// The shortcut carries mode=Edit, the same edit mode the popup path sets directly
				// on its view.
				viewShortcut["mode"] = ViewEditMode.Edit.ToString();
				string windowHash = ((WebApplication)Application).RequestManager.GetQueryString(viewShortcut);
				showDesignerAction.SetClientScript(string.Format("window.open('{0}#{1}','_blank');", WebApplication.NoHeaderPopupWindowTemplatePage, windowHash));
			}
		}
	}
}
