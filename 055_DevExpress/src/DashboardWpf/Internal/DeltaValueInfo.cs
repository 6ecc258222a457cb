/*
 * Holds a delta indicator's type and whether its change counts as good.
 */
namespace DevExpress.DashboardWpf.Internal {
    public class DeltaValueInfo {
        public IndicatorType IndicatorType { get; set; }
        public bool IsGood { get; set; }
    }
}
