/*
 * Dashboard data source wizard customization that plugs the XAF type selection into the wizard. It
 * picks the start page from the model's state and registers the XAF data source type page and the
 * XAF type page with their views. It also registers the parameters, object space and application
 * that ChooseXafTypePageView's constructor takes.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.DashboardWin.ServiceModel;
    using DevExpress.ExpressApp;
    using DevExpress.DataAccess.UI.Wizard;
    using DevExpress.DataAccess.Wizard.Model;
    using DevExpress.DataAccess.Wizard.Views;
    using DevExpress.DashboardCommon;

    public class XafDashboardDataSourceWizardCustomization : IDashboardDataSourceWizardCustomization {
        XafWizardParameters wizardParameters;
        IObjectSpace objectSpace;
        XafApplication application;

        public XafDashboardDataSourceWizardCustomization(XafWizardParameters wizardParameters, IObjectSpace objectSpace, XafApplication application) {
            this.wizardParameters = wizardParameters;
            this.objectSpace = objectSpace;
            this.application = application;
        }

        public void CustomizeDataSourceWizard(IWizardCustomization<DashboardDataSourceModel> customization) {
            // A model that already has an object type starts on the XAF type page.
            if(customization.Model.ObjectType != null) {
                customization.StartPage = typeof(ChooseXafTypePage<DashboardDataSourceModel>);
            }

            IDataComponentModelWithConnection componentModelWithConnection = customization.Model as IDataComponentModelWithConnection;
            bool hasConnection = componentModelWithConnection != null ? componentModelWithConnection.DataConnection != null : false;
            // A model with neither schema nor connection starts on the data source type choice
            // instead. This check runs second, so it wins when both hold. For example, an
            // ObjectType with no DataSchema and no connection starts on the choice page.
            if(customization.Model.DataSchema == null && !hasConnection) {
                customization.StartPage = typeof(XafDashboardChooseDataSourceTypePage<DashboardDataSourceModel>);
            }

            customization.RegisterPage<XafDashboardChooseDataSourceTypePage<DashboardDataSourceModel>, XafDashboardChooseDataSourceTypePage<DashboardDataSourceModel>>();
            customization.RegisterPageView<IChooseDataSourceTypePageView, XafDashboardChooseDataSourceTypePageView>();

            customization.RegisterPage<ChooseXafTypePage<DashboardDataSourceModel>, ChooseXafTypePage<DashboardDataSourceModel>>();
            customization.RegisterPageView<IChooseXafTypePageView, ChooseXafTypePageView>();
            customization.RegisterInstance<XafWizardParameters>(wizardParameters);
            customization.RegisterInstance<IObjectSpace>(objectSpace);
            customization.RegisterInstance<XafApplication>(application);
        }
    }
}
