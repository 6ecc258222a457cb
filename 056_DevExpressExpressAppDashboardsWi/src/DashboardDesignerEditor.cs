/*
 * Modal property editor that opens a dashboard designer for a dashboard stored as an XML string.
 * EditValue loads the string into a Dashboard, builds a designer inside a ribbon form, shows it as
 * a dialog and then returns the XML from SaveDashboard. The designer's Save command is intercepted
 * by DashboardSaving, which captures the dashboard and sets isChanged. If the user never saves,
 * EditValue returns an empty string, not the incoming value. The dashboard and the flag are
 * instance fields shared by these steps.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;

    using System.ComponentModel;
    using System.Drawing.Design;
    using System.IO;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardWin;
    using DevExpress.XtraBars.Ribbon;

    public class DashboardDesignerEditor : UITypeEditor {
        private Dashboard dashboard;
        private bool isChanged;

        public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
            return UITypeEditorEditStyle.Modal;
        }
        
        public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
            LoadDashboard(value);

            DashboardDesigner designer = CreateDesigner();
            RibbonForm designerForm = CreateDesignerForm(designer);
            designerForm.ShowDialog();

            string dashboardXml = SaveDashboard();

            return dashboardXml;
        }

        string SaveDashboard() {
            if(isChanged) {
                MemoryStream stream = new MemoryStream();
                dashboard.SaveToXml(stream);
                // The stream is decoded as UTF-8, the same encoding LoadDashboard uses to parse
                // the incoming string.
                return System.Text.Encoding.UTF8.GetString(stream.ToArray());
            }
            return string.Empty;
        }

        void LoadDashboard(object value) {
            dashboard = new Dashboard();
            // A null or empty value leaves a new blank Dashboard.
            if(!string.IsNullOrEmpty((string)value)) {
                using(MemoryStream stream = new MemoryStream(System.Text.Encoding.UTF8.GetBytes((string)value))) {
                    dashboard.LoadFromXml(stream);
                }
            }
        }

        DashboardDesigner CreateDesigner() {
            DashboardDesigner designer = new DashboardDesigner();
            designer.Dock = System.Windows.Forms.DockStyle.Fill;
            designer.Dashboard = dashboard;
            designer.DataSourceWizardCustomization = new ModelDashboardCustomization();
            designer.DashboardSaving += DashboardDesigner_DashboardSaving;
            // EF is OR-ed into the data source types the wizard already offers, so the existing
            // flags stay set.
            designer.DataSourceWizard.AvailableDataSourceTypes = designer.DataSourceWizard.AvailableDataSourceTypes |
                DashboardDesignerDataSourceType.EF;
            return designer;
        }

        RibbonForm CreateDesignerForm(DashboardDesigner designer) {
            RibbonForm designerForm = new RibbonForm();
            designerForm.Width = 800;
            designerForm.Height = 600;
            designerForm.Text = "Dashboard Designer";

            designerForm.SuspendLayout();

            designerForm.Controls.Add(designer);
            designer.CreateRibbon();

            designerForm.ResumeLayout(false);
            return designerForm;
        }

        void DashboardDesigner_DashboardSaving(object sender, DashboardSavingEventArgs e) {
            // Only the Save command is taken over; other save commands pass through unhandled.
            if(e.Command == DashboardSaveCommand.Save) {
                dashboard = e.Dashboard;
                // Handled and Saved tell the designer this save is complete, so the XML is
                // produced by SaveDashboard instead.
                e.Handled = true;
                e.Saved = true;
                isChanged = true;
            }
        }
    }
}
