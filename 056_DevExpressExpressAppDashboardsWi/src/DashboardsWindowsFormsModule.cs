/*
 * Registers the Windows Forms dashboard pieces with an XAF application: five dashboard
 * controllers, the exported wizard parameters type and the dashboard control localizer. In Setup
 * it subscribes to detail view creation, so the detail view with id "DashboardViewer_DetailView"
 * gets a WinDashboardViewerViewItem added. Its nullable DesignerFormStyle is read by
 * DashboardDesignerManager, which prefers it over the application model's form style when it is
 * set.
 */
using System;
using System.Collections.Generic;
using System.Drawing;

using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Win;
using DevExpress.ExpressApp.Win.SystemModule;
using DevExpress.XtraBars.Ribbon;
using DevExpress.Utils;
using System.ComponentModel;

namespace DevExpress.ExpressApp.Dashboards.Win {
	[ToolboxTabName(AssemblyInfo.DXTabXafModules)]
	[DXToolboxItem(true)]
	[ToolboxBitmap(typeof(DashboardsWindowsFormsModule), "Resources.Toolbox_Module_Dashboards_Win.ico")]
	[ToolboxItemFilter("Xaf.Platform.Win")]
	[Description("Uses the DevExpress Dashboards suite to display dashboards in Windows Forms XAF applications.")]
	public sealed class DashboardsWindowsFormsModule : ModuleBase {
		RibbonFormStyle? designerFormStyle;
		public override void Setup(XafApplication application) {
			base.Setup(application);
			application.DetailViewCreated += Application_DetailViewCreated;
		}
		void Application_DetailViewCreated(object sender, DetailViewCreatedEventArgs e) {
			// The id must match exactly; other detail views are left unchanged.
			if(e.View.Id == "DashboardViewer_DetailView") {
				DetailView detailView = e.View as DetailView;
				detailView.AddItem(new WinDashboardViewerViewItem("DashboardViewer", null));
			}
		}
		public override void CustomizeTypesInfo(ITypesInfo typesInfo) {
			base.CustomizeTypesInfo(typesInfo);
		}
		public override ICollection<Type> GetXafResourceLocalizerTypes() {
			ICollection<Type> types = new List<Type>();
			types.Add(typeof(DashboardControlLocalizer));
			return types;
		}
		protected override IEnumerable<Type> GetDeclaredExportedTypes() {
			return new Type[] {
				typeof(XafWizardParameters)
			};
		}
		protected override IEnumerable<Type> GetDeclaredControllerTypes() {
			return new Type[] {
				typeof(WinEditDashboardController),
				typeof(WinNewDashboardController),
				typeof(WinExportDashboardController),
				typeof(WinPrintDashboardController),
				typeof(WinShowDashboardDesignerController)
			};
		}
		protected override IEnumerable<Type> GetRegularTypes() {
			return null;
		}
		[Description("Specifies the dashboard designer form style.")]
		public RibbonFormStyle? DesignerFormStyle {
			get { return designerFormStyle; }
			set { designerFormStyle = value; }
		}
	}
}
