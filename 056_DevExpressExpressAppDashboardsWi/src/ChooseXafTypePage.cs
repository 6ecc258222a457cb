/*
 * A wizard page that lets the user pick a data type and, on commit, writes that type into the
 * dashboard data source model. Begin subscribes to the view's shared parameters object, so each
 * change of its DataType re-raises this page's change notification. The page is terminal: Next is
 * never enabled, and Finish is enabled only while a type is chosen.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;
    using System.Windows.Forms;
    using DevExpress.DataAccess.ObjectBinding;
    using DevExpress.XtraEditors;
    using DevExpress.ExpressApp;
    using DevExpress.Entity.ProjectModel;
    using DevExpress.DataAccess.Wizard;
    using DevExpress.DataAccess.Wizard.Services;
    using DevExpress.DashboardCommon;
    using DevExpress.Data.WizardFramework;
    using DevExpress.DataAccess.UI.Wizard;

    public class ChooseXafTypePage<TModel> : WizardPageBase<IChooseXafTypePageView, TModel> where TModel : DashboardDataSourceModel
    {
        void WizardParameters_DataTypeChanged(object sender, EventArgs e)
        {
            this.RaiseChanged();
        }
        public ChooseXafTypePage(IChooseXafTypePageView view) : base(view)
        {

        }
        public override void Begin()
        {
            View.WizardParameters.DataTypeChanged += WizardParameters_DataTypeChanged;
        }
        public override void Commit()
        {
            Type type = View.WizardParameters.DataType;
            // With no type chosen, Commit leaves the model untouched.
            if (type != null)
            {
                Model.Assembly = new DXAssemblyInfo(type.Assembly, false, true, null, new Type[0]);
                Model.ObjectType = new DXTypeInfo(type);
                // Any member or constructor set on the model earlier is cleared, so the model
                // points at the chosen type alone.
                Model.ObjectMember = null;
                Model.ObjectConstructor = null;
            }
        }
        public override bool FinishEnabled
        {
            get { return View.WizardParameters.DataType != null; }
        }
        public override bool MoveNextEnabled
        {
            get { return false; }
        }
    }
}
