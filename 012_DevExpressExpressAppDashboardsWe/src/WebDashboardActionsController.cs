/*
 * Adds dashboard actions to the DashboardViewer_DetailView of an IDashboardData object, plus a
 * dialog controller for the designer popup. The export, parameters and separate-tab actions mostly
 * run client script against webDashboardDesigner. Only the XML export item posts back, and it
 * writes the dashboard's Content straight into the HTTP response. The export and parameters
 * actions show only when the viewer item reports that export is allowed or that parameters exist.
 * That state is refreshed when view controls are created, when the viewer control appears later
 * and when the current object changes. WebDashboardDialogController swaps the popup's OK and
 * Cancel buttons for a single Close that calls client script.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Web;
using DevExpress.Persistent.Base;
using DevExpress.XtraPrinting.Localization;
using System;
using System.Web;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class WebDashboardActionsController : ObjectViewController<DetailView, IDashboardData> {
		/// <summary>
		/// Key used in the actions' Active lists, so this controller's flag can hide an action
		/// regardless of other keys.
		/// </summary>
		public const string EnabledInDashboard = "EnabledInDashboard";
		const string ExportDashboardActionId		= "ExportDashboard";
		const string DashboardParametersActionId	= "SetDashboardParameters";
		const string FullScreenDashboardActionId = "ShowDashboardInSeparateTab";
		SingleChoiceAction exportDashboardAction;
		SimpleAction dashboardParametersAction;
		SimpleAction fullScreenAction;
		public SingleChoiceAction ExportDashboardAction {
			get { return exportDashboardAction; }
		}
		public SimpleAction DashboardParametersAction {
			get { return dashboardParametersAction; }
		}
		public SimpleAction ShowDashboardInSeparateTabAction {
			get { return fullScreenAction; }
		}
		/// <summary>
		/// Builds an item whose client script opens the designer's export dialog for one format;
		/// its text comes from the printing localizer.
		/// </summary>
		ChoiceActionItem CreateClientExportItem(DashboardExportTarget target) {
			string text = "";
			string clientHandler = "";
			switch(target) {
				case DashboardExportTarget.Pdf:
					text = PreviewLocalizer.GetString(PreviewStringId.ExportOption_Pdf);
					clientHandler = "DevExpress.Dashboard.Internal.exportFormats.pdf";
					break;
				case DashboardExportTarget.Image:
					text = PreviewLocalizer.GetString(PreviewStringId.ExportOption_Image);
					clientHandler = "DevExpress.Dashboard.Internal.exportFormats.image";
					break;
				case DashboardExportTarget.Excel:
					text = PreviewLocalizer.GetString(PreviewStringId.ExportOption_Xls);
					clientHandler = "DevExpress.Dashboard.Internal.exportFormats.excel";
					break;
			}				
			ChoiceActionItem item = new ChoiceActionItem(text, target);
			// The icon name follows the enum member; Pdf gives "Action_Export_ToPdf".
			item.ImageName = "Action_Export_To" + Enum.GetName(typeof(DashboardExportTarget), target);
			item.SetClientScript(String.Format("xafDashboardDesignerShowExportDashboardDialog(webDashboardDesigner, {0});", clientHandler));
			return item;
		}
		/// <summary>
		/// Has no client script, so choosing it reaches ExportDashboardAction_Execute on the
		/// server.
		/// </summary>
		ChoiceActionItem CreateServerExportItem(string caption, DashboardExportTarget target) {
			ChoiceActionItem item = new ChoiceActionItem(caption, target);
			item.ImageName = "Action_Export_To" + Enum.GetName(typeof(DashboardExportTarget), target);
			return item;
		}
		public WebDashboardActionsController()
			: base() {
			base.TargetViewId = "DashboardViewer_DetailView";
			exportDashboardAction = new SingleChoiceAction(this, ExportDashboardActionId, DevExpress.Persistent.Base.PredefinedCategory.Export);
			exportDashboardAction.Caption = "Export To";
			// The action's own script opens the export dialog with PDF preset; the PDF, image and
			// Excel items each carry their own format script.
			exportDashboardAction.SetClientScript("xafDashboardDesignerShowExportDashboardDialog(webDashboardDesigner, DevExpress.dashboard.exportFormats.pdf);");
			exportDashboardAction.Items.Add(CreateClientExportItem(DashboardExportTarget.Pdf));
			exportDashboardAction.Items.Add(CreateClientExportItem(DashboardExportTarget.Image));
			exportDashboardAction.Items.Add(CreateClientExportItem(DashboardExportTarget.Excel));
			exportDashboardAction.Items.Add(CreateServerExportItem("XML File", DashboardExportTarget.XML));			
			// ItemIsOperation makes picking an item run the action rather than just select it.
			exportDashboardAction.ItemType = SingleChoiceActionItemType.ItemIsOperation;
			exportDashboardAction.Execute += ExportDashboardAction_Execute;
			dashboardParametersAction = new SimpleAction(this, DashboardParametersActionId, PredefinedCategory.View);
			dashboardParametersAction.ImageName = "Action_SetDashboardParameters";
			dashboardParametersAction.SetClientScript("xafDashboardDesignerShowSetDashboardParametersDialog(webDashboardDesigner);");
			fullScreenAction = new SimpleAction(this, FullScreenDashboardActionId, DevExpress.Persistent.Base.PredefinedCategory.Edit);
			// Opens the no-header page in a new browser tab and appends the current location hash,
			// so the same view shortcut is reopened there.
			fullScreenAction.SetClientScript(String.Format("window.open('{0}'+ window.location.hash,'_blank');", WebApplication.NoHeaderPopupWindowTemplatePage));
			fullScreenAction.Caption = "Show Dashboard in a separate tab";
			// Hidden when the application doesn't support multiple browser tabs.
			fullScreenAction.Active["SupportTabs"] = WebApplication.EnableMultipleBrowserTabsSupport;
			fullScreenAction.ImageName = "Action_Fullscreen";			
		}
		void ExportDashboardAction_Execute(object sender, SingleChoiceActionExecuteEventArgs e) {
			// Only the XML item does server work; the other choices are handled by their client
			// scripts.
			if (e.SelectedChoiceActionItem.Data is DashboardExportTarget) {
				DashboardExportTarget value = (DashboardExportTarget)e.SelectedChoiceActionItem.Data;
				if (value == DashboardExportTarget.XML) {
					IDashboardData dashboardData = View.CurrentObject as IDashboardData;
					HttpResponse response = HttpContext.Current.Response;
					response.Clear();
					response.ContentType = "application/xml";
					// The download name is the dashboard title; Title "Sales" gives "Sales.xml".
					string contentDisposition = "attachment; filename=" + string.Format("{0}.xml", dashboardData.Title);
					response.AddHeader("Content-Disposition", contentDisposition);
					response.Write(dashboardData.Content);
					response.Flush();
					// Clear drops page output already buffered and End stops the request, so no
					// page markup follows the XML in the download.
					response.End();
				}
			}
		}
		protected override void OnActivated() {
			base.OnActivated();
			// Forces a postback on execution so the server-side Execute handler gets the XML
			// choice.
			exportDashboardAction.Model.SetValue<bool>("IsPostBackRequired", true);
			View.CurrentObjectChanged += View_CurrentObjectChanged;
		}
		protected override void OnDeactivated() {
			View.CurrentObjectChanged -= View_CurrentObjectChanged;
			base.OnDeactivated();
		}
		void View_CurrentObjectChanged(object sender, EventArgs e) {
			WebDashboardViewerViewItem item = View.FindItem("DashboardViewer") as WebDashboardViewerViewItem;
			// The control may not exist yet; OnViewControlsCreated covers that case by waiting for
			// ControlCreated.
			if (item != null && item.DashboardControl != null) {
				UpdateActionState(item);
			}
		}
		/// <summary>
		/// One-shot handler: it unsubscribes itself before updating, so it runs for the first
		/// control creation only.
		/// </summary>
		void DashboardViewerViewItem_ControlCreated(object sender, EventArgs e) {
			WebDashboardViewerViewItem item = sender as WebDashboardViewerViewItem;
			item.ControlCreated -= new EventHandler<EventArgs>(DashboardViewerViewItem_ControlCreated);
			UpdateActionState(item);
		}
		/// <summary>
		/// A false flag under this key hides the action even when its other Active keys are true.
		/// </summary>
		public void UpdateActionState(WebDashboardViewerViewItem item) {
			exportDashboardAction.Active.SetItemValue(EnabledInDashboard, item.IsDashboardExportAllowed);
			dashboardParametersAction.Active.SetItemValue(EnabledInDashboard, item.HasDashboardParameters);
		}
		protected override void OnViewControlsCreated() {
			base.OnViewControlsCreated();
			WebDashboardViewerViewItem item = View.FindItem("DashboardViewer") as WebDashboardViewerViewItem;
			if (item != null) {
				if (item.DashboardControl != null) {
					UpdateActionState(item);
				} else {
					item.ControlCreated += new EventHandler<EventArgs>(DashboardViewerViewItem_ControlCreated);
				}
			}
		}
	}
	public class WebDashboardDialogController : DialogController {
		public const string CloseDashboardDesignerActionId = "CloseDashboardDesigner";
		public const string EnabledInDashboard = "EnabledInDashboard";
		protected override SimpleAction CreateAcceptAction() {
			SimpleAction acceptAction = new SimpleAction(this, CloseDashboardDesignerActionId, "PopupActions");
			acceptAction.Caption = "Close";
			return acceptAction;
		}
		public WebDashboardDialogController() {
			// Cancel is hidden, and the accept action becomes "Close" in the PopupActions
			// category, calling the client close script.
			CancelAction.Active.SetItemValue(EnabledInDashboard, false);
			AcceptAction.Active.SetItemValue(EnabledInDashboard, true);
			AcceptAction.SetClientScript("xafDashboardDesignerClose();");
		}
	}
}
