/*
 * Base interactivity client: exposes cluster content and multidimensional data, accepts a
 * selection as axis point tuples, and raises interactivity performed with three flags.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Collections.Generic;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;
    using DevExpress.DashboardCommon.ViewerData;

    public interface IInteractivityClient {
        IList<ClusterDto> ClustersContent { get; }
        MultiDimensionalData MultiDimensionalData { get; }
        void SetSelection(List<AxisPointTuple> values);
        void RaiseInteractivityPerformed(bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate);
    }
}
