/*
 * Opens a modal dashboard designer for an existing or new dashboard record and writes the edited
 * dashboard back through an object space. ShowDesigner stores the object space, the record type
 * and the record. ShowDesignerCore then uses the form from a CreateCustomForm handler if that form
 * contains a designer, or has the creator build one. The designer is announced through
 * DashboardDesignerCreated, wired for data services and saving, and shown as a dialog, and both
 * designer and form are disposed once the dialog closes. A first save of a new dashboard creates a
 * record of the stored type, which GetDashboardData returns afterwards.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ComponentModel.Design;

using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp;
using DevExpress.Persistent.Base;
using DevExpress.DashboardWin;
using DevExpress.DashboardWin.ServiceModel;
using DevExpress.DataAccess.Native.Dashboard;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.DashboardCommon;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors;
using DevExpress.ExpressApp.Win;
using DevExpress.DataAccess.Sql;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public class DashboardDesignerShownEventArgs : EventArgs {
		public DashboardDesignerShownEventArgs(DashboardDesigner dashboardDesigner) {
			DashboardDesigner = dashboardDesigner;
		}
		public DashboardDesigner DashboardDesigner { get; private set; }
	}
	public class CreateCustomFormEventArgs : EventArgs {
		public XtraForm Form { get; set; }
	}
	public class DashboardDesignerManager {
		/// <summary>
		/// Object and Excel sources only, used to hide data sources that need a direct database
		/// connection.
		/// </summary>
		const DashboardDesignerDataSourceType NoDbConnectionDataSources = DashboardDesignerDataSourceType.Object |
			DashboardDesignerDataSourceType.Excel;
		DashboardDesignerCreatorBase dashboardDesignerCreator;
		IDashboardData dashboardData;
		bool skipDataSourceWizard;
		protected Type dashboardDataType;
		protected XafApplication application;
		protected IObjectSpace objectSpace;
		public event EventHandler<DashboardDesignerShownEventArgs> DashboardDesignerCreated;
		public event EventHandler<CreateCustomFormEventArgs> CreateCustomForm;
		void DashboardDesigner_DashboardSaving(object sender, DashboardSavingEventArgs e) {
			// Only the plain Save command is handled here and marked handled, so the designer runs
			// no handling of its own for it; other commands are left to the designer.
			if(e.Command == DashboardSaveCommand.Save) {
				SaveDashboard(e.Dashboard);
				e.Handled = true;
			}
		}
		void OnDashboardDesignerCreated(DashboardDesigner dashboardDesigner) {
			if(DashboardDesignerCreated != null) {
				DashboardDesignerCreated(this, new DashboardDesignerShownEventArgs(dashboardDesigner));
			}
		}
		void OnCreateCustomForm(CreateCustomFormEventArgs args) {
			if(CreateCustomForm != null) {
				CreateCustomForm(this, args);
			}
		}
		RibbonFormStyle? GetModuleFormStyle() {
			DashboardsWindowsFormsModule module = application.Modules.FindModule<DashboardsWindowsFormsModule>();
			if(module == null) {
				return null;
			}
			return module.DesignerFormStyle;
		}
		RibbonFormStyle GetModelFormStyle() {
			IModelOptionsWin modelOptions = application.Model.Options as IModelOptionsWin;
			if(modelOptions == null) {
				return RibbonFormStyle.Ribbon;
			}
			return modelOptions.FormStyle;
		}
		RibbonFormStyle GetFormStyle() {
			RibbonFormStyle? moduleForm = GetModuleFormStyle();
			// A module setting takes priority. Otherwise the model's style is used, and Ribbon
			// when the model options are not Windows options.
			return moduleForm != null ? moduleForm.GetValueOrDefault() : GetModelFormStyle();
		}
		void AttachService(IServiceContainer serviceContainer, IDashboardData dashboardData) {
			IObjectDataSourceCustomFillService fillService = DashboardsModule.DataProvider.AttachService(serviceContainer, dashboardData);
			// Only fill services derived from DashboardObjectDataSourceFillServiceBase get
			// AllowObjectSpaceDisposing cleared; any other service is left as returned.
			if(fillService is DashboardObjectDataSourceFillServiceBase) {
				((DashboardObjectDataSourceFillServiceBase)fillService).AllowObjectSpaceDisposing = false;
			}
		}
		DashboardDesigner FindDashboardDesigner(XtraForm form) {
			if(form == null) {
				return null;
			}
			DashboardDesigner designer = null;
			// Only direct children of the form are searched, so a designer nested in a panel is
			// not found and the custom form is then ignored.
			foreach(Control control in form.Controls) {
				if(control is DashboardDesigner) {
					designer = control as DashboardDesigner;
					break;
				}
			}
			return designer;
		}
		void InitAvailableDataSourceTypes(DashboardDesignerDataSourceWizardSettings dataSourceWizardSettings) {
			DashboardsModule dashboardsModule = application.Modules.FindModule<DashboardsModule>();
			// If no DashboardsModule is registered, the wizard keeps its default data source
			// types.
			if(dashboardsModule != null && dashboardsModule.HideDirectDataSourceConnections) {
				dataSourceWizardSettings.AvailableDataSourceTypes = NoDbConnectionDataSources;
			}
		}
		protected void InitDashboardDesigner(DashboardDesigner dashboardDesigner) {
			// Each designer gets a fresh wizard customization, which opens its own object space
			// through the creator.
			dashboardDesigner.DataSourceWizardCustomization = DashboardDesignerCreator.CreateDataSourceWizardCustomization();
			InitAvailableDataSourceTypes(dashboardDesigner.DataSourceWizard);
			AttachService(dashboardDesigner.ServiceContainer, dashboardData);
			dashboardDesigner.DashboardSaving += DashboardDesigner_DashboardSaving;
			// With no record the designer starts empty, and OnDesignerShown then opens the data
			// source wizard.
			if(dashboardData != null) {
				dashboardDesigner.Dashboard = dashboardData.LoadDashboard();
			}
		}
		protected virtual DashboardDesignerCreatorBase CreateDashboardDesignerCreator() {
			// DesignerFormStyle is read only when the creator is first requested. Changing it
			// later has no effect unless DashboardDesignerCreator is set again.
			if(DesignerFormStyle == RibbonFormStyle.Standard) {
				return new BarsDashboardDesignerCreator(application);
			}
			return new RibbonDashboardDesignerCreator(application);
		}
		protected virtual void SaveDashboard(Dashboard dashboard) {
			// With neither a record nor a dashboard there is nothing to save.
			if(dashboardData == null && dashboard == null) {
				return;
			}
			ProcessDashboardBeforeSaving(dashboard);
			// The first save of a new dashboard creates a record of dashboardDataType in the
			// stored object space and keeps it in the field, so later saves in the same session
			// update that record.
			if(dashboardData == null) {
				dashboardData = objectSpace.CreateObject(dashboardDataType) as IDashboardData;
				dashboardData.SynchronizeTitle = true;
			}
			dashboardData.SaveDashboard(dashboard);
			objectSpace.CommitChanges();
		}
		protected virtual void ProcessDashboardBeforeSaving(Dashboard dashboard) {
			foreach(IDashboardDataSource dataSource in dashboard.DataSources) {
				var dbDataSource = dataSource as DashboardSqlDataSource;
				if(dbDataSource != null) {
					// SQL data sources are saved with their connection name only, not their full
					// connection parameters.
					dbDataSource.Connection.StoreConnectionNameOnly = true;
				}
			}
		}
		protected virtual void OnDesignerShown(DashboardDesigner dashboardDesigner) {
			// The wizard opens automatically only for a new dashboard, and only when
			// SkipDataSourceWizard is false.
			if(!SkipDataSourceWizard && dashboardData == null) {
				dashboardDesigner.ShowDataSourceWizard();
			}
		}
		protected virtual void ShowDesignerCore(IDashboardData dashboardData) {
			var args = new CreateCustomFormEventArgs();
			OnCreateCustomForm(args);
			var dashboardDesigner = FindDashboardDesigner(args.Form);
			XtraForm designerForm;
			// A custom form is used only when it actually holds a designer. Otherwise the creator
			// builds both the designer and its form.
			if(args.Form != null && dashboardDesigner != null) {
				designerForm = args.Form;
			}
			else {
				dashboardDesigner = DashboardDesignerCreator.CreateDesigner();
				designerForm = DashboardDesignerCreator.CreateDesignerForm(dashboardDesigner);
			}
			// Created handlers run before initialization, so at that point no data source
			// customization is set and no dashboard is loaded.
			OnDashboardDesignerCreated(dashboardDesigner);
			InitDashboardDesigner(dashboardDesigner);
			// The Shown handler must be attached before ShowDialog, which raises Shown while it
			// runs.
			designerForm.Shown += (object o, EventArgs e) => {
				OnDesignerShown(dashboardDesigner);
			};
			// ShowDialog blocks until the user closes the window. Disposal follows, and it also
			// disposes a form supplied by a CreateCustomForm handler.
			designerForm.ShowDialog();
			dashboardDesigner.Dispose();
			designerForm.Dispose();
			dashboardDesigner = null;
			designerForm = null;
		}
		public DashboardDesignerManager(XafApplication application) {
			Guard.ArgumentNotNull(application, "application");
			this.application = application;
			// The form style is resolved here, so the application's modules and model must already
			// be available when the manager is constructed.
			DesignerFormStyle = GetFormStyle();
		}
		public DashboardDesignerCreatorBase DashboardDesignerCreator {
			get {
				// The creator is built lazily on first use, unless one was assigned through the
				// setter.
				if(dashboardDesignerCreator == null) {
					dashboardDesignerCreator = CreateDashboardDesignerCreator();
				}
				return dashboardDesignerCreator;
			}
			set {
				dashboardDesignerCreator = value;
			}
		}
		public RibbonFormStyle DesignerFormStyle { get; set; }
		public bool SkipDataSourceWizard {
			get { return skipDataSourceWizard; }
			set { skipDataSourceWizard = value; }
		}
		/// <summary>
		/// A null dashboardData means a new dashboard: the wizard may open, and the first save
		/// creates the record.
		/// </summary>
		public void ShowDesigner(IObjectSpace objectSpace, Type dashboardDataType, IDashboardData dashboardData) {
			Guard.ArgumentNotNull(objectSpace, "objectSpace");
			Guard.ArgumentNotNull(dashboardDataType, "dashboardDataType");
			this.objectSpace = objectSpace;
			this.dashboardDataType = dashboardDataType;
			this.dashboardData = dashboardData;
			ShowDesignerCore(dashboardData);
		}
		public void ShowDesigner(IObjectSpace objectSpace, Type dashboardDataType) {
			ShowDesigner(objectSpace, dashboardDataType, null);
		}
		public IDashboardData GetDashboardData() {
			return dashboardData;
		}
	}
}
