/*
 * Replaces the default new-object flow for IDashboardData with a modal designer popup. Creation is
 * cancelled, and the object is made in the supplied object space and shown in an edit-mode detail
 * view with the Close-only dialog controller. When the popup closes, an object that is no longer
 * new in that object space is reopened in a fresh object space. It opens as a normal detail view
 * from the main window.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Web;
using DevExpress.Persistent.Base;
using System;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class WebNewDashboardController : NewDashboardController {
		/// <summary>
		/// Hold the latest created object and its object space between ProcessObjectCreating and
		/// the popup's Closed handler; a second creation before closing replaces both.
		/// </summary>
		private object createdObject;
		private IObjectSpace createdObjectObjectSpace;
		public WebNewDashboardController() : base() {
			TargetObjectType = typeof(IDashboardData);
		}
		protected override void ProcessObjectCreating(ObjectCreatingEventArgs e) {
			// Cancel stops the base flow from showing its own new-object view.
			e.Cancel = true;
			createdObjectObjectSpace = e.ObjectSpace;
			createdObject = createdObjectObjectSpace.CreateObject(e.ObjectType);
			DetailView newDetailView = Application.CreateDetailView(createdObjectObjectSpace, createdObject);
			newDetailView.ViewEditMode = ViewEditMode.Edit;
			newDetailView.Caption = CaptionHelper.GetLocalizedText("Captions", "DashboardDesigner");
			newDetailView.Closed += PopupDetailView_Closed;
			ShowViewParameters showViewParameters = new ShowViewParameters();
			showViewParameters.CreatedView = newDetailView;
			showViewParameters.TargetWindow = TargetWindow.NewModalWindow;
			showViewParameters.Context = TemplateContext.PopupWindow;
			DialogController dialogController = Application.CreateController<WebDashboardDialogController>();
			showViewParameters.Controllers.Add(dialogController);
			ShowViewSource source = new ShowViewSource(Application.MainWindow, null);
			Application.ShowViewStrategy.ShowView(showViewParameters, source);
		}
		private void PopupDetailView_Closed(object sender, EventArgs e) {
			// An object that is still new wasn't saved in the designer, so nothing is opened.
			if (!createdObjectObjectSpace.IsNewObject(createdObject)) {
				// A fresh object space keeps the opened view from sharing the popup's object
				// space.
				IObjectSpace objectSpace = Application.CreateObjectSpace(createdObject.GetType());
				object obj = objectSpace.GetObject(createdObject);
				ShowViewParameters showViewParameter = new ShowViewParameters();
				showViewParameter.CreatedView = Application.CreateDetailView(objectSpace, obj);
				showViewParameter.TargetWindow = TargetWindow.Default;
				showViewParameter.Context = TemplateContext.View;
				ShowViewSource source = new ShowViewSource(Application.MainWindow, null);
				Application.ShowViewStrategy.ShowView(showViewParameter, source);
			}
		}
	}
}
