/*
 * A KPI element tied to an axis point with settable highlighted and selected flags.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.DashboardCommon.ViewerData;
    public interface IKpiInteractivityElement {
        AxisPoint AxisPoint { get; }
        bool IsHighlighted { get; set; }
        bool IsSelected { get; set; }
    }
}
