/*
 * Data source type page that goes to the XAF type page when the XAF data source type is chosen and
 * otherwise uses the base dashboard page's routing. The check compares by reference against the
 * shared XAFDataSourceType.XAF instance. The XAF branch returns ChooseXafTypePage over
 * DashboardDataSourceModel whatever TModel is.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;
    using DevExpress.DashboardCommon.DataSourceWizard;
    using DevExpress.DataAccess.Wizard;
    using DevExpress.DataAccess.Wizard.Services;
    using DevExpress.DataAccess.Wizard.Views;
    using DevExpress.Entity.ProjectModel;

    public class XafDashboardChooseDataSourceTypePage<TModel> : DashboardChooseDataSourceTypePage<TModel>
        where TModel : class, IDashboardDataSourceModel {
        public XafDashboardChooseDataSourceTypePage(IChooseDataSourceTypePageView view, IWizardRunnerContext context, IConnectionStorageService connectionStorageService, ISolutionTypesProvider solutionTypesProvider, SqlWizardOptions options) : base(view, context, connectionStorageService, solutionTypesProvider, options) { }

        public override Type GetNextPageType() {
            if(View.DataSourceType == XAFDataSourceType.XAF) {
                return typeof(ChooseXafTypePage<DevExpress.DashboardCommon.DashboardDataSourceModel>);
            }
            return base.GetNextPageType();
        }
    }
}
