/*
 * Localizer for dashboard control strings that routes lookups through XAF's control resource
 * logic, tied to the application model. CreateResourceManagerCore creates the logic object
 * together with the resource manager, so Setup and Reset need it to have run first. Setup binds
 * the logic to the model and makes this instance the active localizer for DashboardWinStringId.
 */
namespace DevExpress.ExpressApp.Dashboards.Win
{
    using System.ComponentModel;
    using System.Resources;
    using DevExpress.DashboardWin.Localization;
    using DevExpress.ExpressApp.Localization;
    using DevExpress.ExpressApp.Model;
    using DevExpress.Utils.Localization;

    [DisplayName("Dashboard Control")]
    public class DashboardControlLocalizer : DashboardWinResLocalizer, IXafResourceLocalizer, IXafResourceManagerParametersProvider
    {
        private ControlResourcesLocalizerLogic logic;
        private IXafResourceManagerParameters xafResourceManagerParameters;
        protected override ResourceManager CreateResourceManagerCore()
        {
            logic = new ControlResourcesLocalizerLogic(this);
            return logic.Manager;
        }
        public void Setup(IModelApplication applicationNode)
        {
            logic.Setup(applicationNode);
            XtraLocalizer<DashboardWinStringId>.Active = this;
        }
        public void Reset()
        {
            logic.Reset();
        }

        private string GetStringName(DashboardWinStringId id)
        {
            // Keys are the enum member name with a prefix; a member X becomes
            // "DashboardWinStringId.X", the same prefix given in XafResourceManagerParameters.
            return "DashboardWinStringId." + id.ToString();
        }

        public override string GetLocalizedString(DashboardWinStringId id)
        {
            return Manager.GetString(GetStringName(id));
        }

        public IXafResourceManagerParameters XafResourceManagerParameters {
            get {
                // The parameters are built on first access and then reused.
                if(xafResourceManagerParameters == null) {
                    xafResourceManagerParameters = new XafResourceManagerParameters("DevExpress.Dashboard", "DevExpress.DashboardWin.LocalizationRes", "DashboardWinStringId.", typeof(DashboardWinResLocalizer).Assembly);
                }
                return xafResourceManagerParameters;
            }
        }
    }
}
