/*
 * Delegate types for dashboard control events, each taking the sender and one specific event-args
 * type. They cover data calculation setup, connection errors, mouse actions and mouse events on
 * items, selection and visual interactivity changes, dashboard loading, Excel data source filling
 * and initial state setup, so each event exposes strongly typed arguments.
 */
namespace DevExpress.DashboardWpf {
    public delegate void ConfigureItemDataCalculationEventHandler(object sender, ConfigureItemDataCalculationEventArgs e);
    public delegate void ConnectionErrorWpfEventHandler(object sender, ConnectionErrorWpfEventArgs e);
    public delegate void DashboardItemMouseActionWpfEventHandler(object sender, DashboardItemMouseActionWpfEventArgs e);
    public delegate void DashboardItemMouseWpfEventHandler(object sender, DashboardItemMouseWpfEventArgs e);
    public delegate void DashboardItemSelectionChangedWpfEventHandler(object sender, DashboardItemSelectionChangedWpfEventArgs e);
    public delegate void DashboardItemVisualInteractivityWpfEventHandler(object sender, DashboardItemVisualInteractivityWpfEventArgs e);
    public delegate void DashboardLoadedEventHandler(object sender, DashboardLoadedEventArgs e);
    public delegate void ExcelDataSourceBeforeFillEventHandler(object sender, ExcelDataSourceBeforeFillEventArgs e);
    public delegate void SetInitialDashboardStateWpfEventHandler(object sender, SetInitialDashboardStateWpfEventArgs e);
}
