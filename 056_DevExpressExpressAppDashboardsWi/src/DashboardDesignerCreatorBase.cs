/*
 * Builds the dashboard designer control and the form that hosts it, and leaves the form type and
 * menu style to subclasses. CreateDesignerForm runs the sequence: it creates the form, sets its
 * icon, adds the designer, then asks the subclass to build the menu and removes the new-file and
 * skin items from the resulting bar manager. The stored application is used only to open an object
 * space for the data source wizard customization.
 */
using System.Windows.Forms;

using DevExpress.XtraBars;
using DevExpress.ExpressApp;
using DevExpress.XtraEditors;
using DevExpress.DashboardWin;
using DevExpress.ExpressApp.Utils;
using System.Drawing;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public abstract class DashboardDesignerCreatorBase {
		XafApplication application;
		protected abstract XtraForm CreateForm();
		protected abstract void CreateMenu(DashboardDesigner dashboardDesigner);
		protected abstract BarManager GetBarManager(DashboardDesigner dashboardDesigner);
		/// <summary>
		/// Matching items are collected first and removed in a second loop, because removing from
		/// the collection while the foreach enumerates it would invalidate the enumeration.
		/// </summary>
		private void RemoveUnnecessaryBarItems(BarItems allItems) {
			List<BarItem> barItems = new List<BarItem>();
			foreach(BarItem barItem in allItems) {
				if(barItem is DevExpress.DashboardWin.Bars.FileNewBarItem) {
					barItems.Add(barItem);
				}
				if(barItem is DevExpress.DashboardWin.Bars.DashboardSkinsBarItem) {
					barItems.Add(barItem);
				}
			}
			foreach(BarItem barItem in barItems) {
				allItems.Remove(barItem);
			}
		}
		void AssignMenu(DashboardDesigner dashboardDesigner) {
			CreateMenu(dashboardDesigner);
			// This must run after CreateMenu, because the manager comes from the menu the subclass
			// has just built; a null result skips pruning.
			BarManager barManager = GetBarManager(dashboardDesigner);
			if(barManager != null) {
				RemoveUnnecessaryBarItems(barManager.Items);
			}
		}
		static void AssignIcon(XtraForm form) {
			Image image = ImageLoader.Instance.GetLargeImageInfo("Action_Dashboard_ShowDesigner").Image;
			// When the image loader yields no image, the form keeps its default icon.
			if(image != null) {
				form.Icon = Icon.FromHandle(new Bitmap(image).GetHicon());
			}
		}
		protected virtual XafDashboardDataSourceWizardCustomization CreateXafDataSourceWizardCustomization() {
			XafWizardParameters wizardParameters = new XafWizardParameters();
			IObjectSpace objectSpace = application.CreateObjectSpace(typeof(XafWizardParameters));
			return new XafDashboardDataSourceWizardCustomization(wizardParameters, objectSpace, application);
		}
		public XafDashboardDataSourceWizardCustomization CreateDataSourceWizardCustomization() {
			return CreateXafDataSourceWizardCustomization();
		}
		public virtual DashboardDesigner CreateDesigner() {
			return new DashboardDesigner() {
				Dock = DockStyle.Fill,
				DataSourceOptions = { ObjectDataSourceLoadingBehavior = DevExpress.DataAccess.DocumentLoadingBehavior.LoadAsIs }
			};
		}
		public virtual XtraForm CreateDesignerForm(DashboardDesigner dashboardDesigner) {
			XtraForm form = CreateForm();
			AssignIcon(form);
			// Layout is suspended while the designer is added and its menu is built;
			// ResumeLayout(false) then resumes without forcing an immediate layout pass.
			form.SuspendLayout();
			form.Controls.Add(dashboardDesigner);
			AssignMenu(dashboardDesigner);
			form.WindowState = FormWindowState.Maximized;
			form.StartPosition = FormStartPosition.CenterParent;
			form.Text = "Dashboard Designer";
			// The form opens maximized, so this size and the centered position apply only when the
			// window is restored.
			form.Size = new Size(1024, 670);
			form.ResumeLayout(false);
			return form;
		}
		public DashboardDesignerCreatorBase(XafApplication application) {
			this.application = application;
		}
	}
}
