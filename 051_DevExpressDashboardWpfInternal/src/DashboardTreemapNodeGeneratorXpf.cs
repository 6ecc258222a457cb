/*
 * Plugs into the base treemap node generator by overriding its two node factories, so each node
 * the base builds is a DashboardTreemapNodeXpf that the WPF treemap view model can wrap and
 * hit-test.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal
{
    public class DashboardTreemapNodeGeneratorXpf : DashboardTreemapNodeGenerator
    {
        public DashboardTreemapNodeGeneratorXpf(TreemapDashboardItemViewModel viewModel, MultiDimensionalData data, IDictionary<string, System.Collections.IList> drillDownState)
            : base(viewModel, data, drillDownState) {
        }
        protected override DashboardTreemapNode CreateNode(MeasureDescriptor measure, string label, MeasureValue measureValue, object colorARGB, string toolTip)
        {
            // A node built from a single measure value carries that value's color and is anchored
            // at the root of the "Default" axis, not at an axis point of its own.
            return new DashboardTreemapNodeXpf(label, measureValue.Value, toolTip, Data.GetAxisRoot("Default"), colorARGB, measure);
        }

        protected override DashboardTreemapNode CreateNode(AxisPoint point, object value, IList<DashboardTreemapNode> children, string label, string toolTip)
        {
            return new DashboardTreemapNodeXpf(label, value, toolTip, point, children, ValueDescriptor);
        }
    }
}
