/*
 * Adjusts the list view of per-context validation results. The controller is active only when the
 * web application uses the new style. While active it switches off the frame's reset-view-settings
 * and export controllers under one shared key, and switches them back on when deactivated. Once
 * controls exist it reshapes the ASPx grid: status bar on, full width, extra CSS classes, endless
 * paging, hidden command columns, fixed widths for the context and outcome columns, no header
 * filter buttons, and a vertical scroll height taken from ClientServerInfo.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.ExpressApp.Web.Templates.ActionContainers;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.ExpressApp.Validation.AllContextsView;
using DevExpress.Utils;
using DevExpress.Web;
using System.Web.UI.WebControls;

namespace DevExpress.ExpressApp.Validation.Web {
    public class WebValidationResultsListViewController : ObjectViewController<ListView, ContextValidationResult> {
        /// <summary>
        /// Fallback scroll height, 136 unless changed, used when ClientServerInfo reports -1 for
        /// VerticalScrollableHeight.
        /// </summary>
        public static int DefaultVerticalScrollableHeight { get; set; }
        static WebValidationResultsListViewController() {
            DefaultVerticalScrollableHeight = 136;
        }

        public WebValidationResultsListViewController()
            : base() {
            // The controller counts as active only while every Active entry is true, so a false
            // IsNewStyle keeps it inactive.
            Active.SetItemValue("IsNewStyle", WebApplicationStyleManager.IsNewStyle);
        }
        protected override void OnActivated() {
            base.OnActivated();
            ResetViewSettingsController resetViewSettingsController = Frame.GetController<ResetViewSettingsController>();
            if (resetViewSettingsController != null) {
                // OnDeactivated sets the same key back to true, which lifts only this controller's
                // entry.
                resetViewSettingsController.Active["ValidationResuitView"] = false;
            }
            ExportController exportController = Frame.GetController<ExportController>();
            if (exportController != null) {
                exportController.Active["ValidationResuitView"] = false;
            }
        }
        protected override void OnDeactivated() {
            ResetViewSettingsController resetViewSettingsController = Frame.GetController<ResetViewSettingsController>();
            if (resetViewSettingsController != null) {
                resetViewSettingsController.Active["ValidationResuitView"] = true;
            }
            ExportController exportController = Frame.GetController<ExportController>();
            if (exportController != null) {
                exportController.Active["ValidationResuitView"] = true;
            }
            base.OnDeactivated();
        }

        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            // Only an ASPxGridView editor is reshaped; any other control leaves the view
            // untouched.
            ASPxGridView gridView = View.Editor.Control as ASPxGridView;
            if (gridView != null) {
                gridView.Settings.ShowStatusBar = GridViewStatusBarMode.Visible;
                gridView.Width = Unit.Percentage(100);
                gridView.CssClass += " ValidationResultGridView FindPopupResizableGridView";

                gridView.SettingsPager.Mode = GridViewPagerMode.EndlessPaging;
                foreach (GridViewColumn column in gridView.Columns) {
                    if (column is XafGridViewCommandColumn) {
                        column.Visible = false;
                    }
                }
                SetColumnWidth(gridView, "Context", Unit.Pixel(140));
                SetColumnWidth(gridView, "ContextValidationOutcome", Unit.Pixel(165));
                gridView.Settings.ShowHeaderFilterButton = false;
                ClientServerInfo clientServerInfo = ((WebApplication)Application).ClientServerInfo;
                {
                    int verticalScrollableHeight = clientServerInfo.GetValue<int>("VerticalScrollableHeight");
                    gridView.Settings.VerticalScrollBarMode = ScrollBarMode.Auto;
                    // Example: a stored value of -1 gives the default 136 px, while 250 is used as
                    // is. The value read is written back unchanged, so -1 stays -1 rather than
                    // becoming the default.
                    gridView.Settings.VerticalScrollableHeight = verticalScrollableHeight == -1 ? DefaultVerticalScrollableHeight : verticalScrollableHeight;
                    clientServerInfo.SetValue("VerticalScrollableHeight", verticalScrollableHeight);
                }
            }
        }
        void SetColumnWidth(ASPxGridView gridView, string fieldName, Unit width) {
            // When the lookup yields null the width is left alone.
            GridViewColumn gridViewColumn = gridView.Columns[fieldName];
            if (gridViewColumn != null) {
                gridViewColumn.Width = width;
            }
        }
    }
}
