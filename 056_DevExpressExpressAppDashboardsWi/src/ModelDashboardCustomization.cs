namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.DashboardWin.ServiceModel;
    using DevExpress.DataAccess.UI.Wizard;
    using DevExpress.DataAccess.Wizard;
    using DevExpress.DashboardCommon;
    using DevExpress.Entity.ProjectModel;

    public class ModelDashboardCustomization : IDashboardDataSourceWizardCustomization {

        /// <summary>
        /// The wizard gets its types from XAFRuntimeTypesProvider and runs in DataOnly operation
        /// mode.
        /// </summary>
        public void CustomizeDataSourceWizard(IWizardCustomization<DashboardDataSourceModel> customization) {
            OperationMode operationMode = OperationMode.DataOnly;
            
            customization.RegisterType<ISolutionTypesProvider, XAFRuntimeTypesProvider>();
            customization.RegisterInstance<OperationMode>(operationMode);
        }
    }
}
