/*
 * Exposes a dashboard item's name and multidimensional data. Callers can fetch an underlying data
 * set for given axis points and data members, or resolve an axis point from an axis name and
 * dimension values.
 */
namespace DevExpress.DashboardWpf {
    using System.Collections;
    using System.Collections.Generic;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.ViewerData;

    public interface IMouseApiProvider {
        string DashboardItemName { get; }
        MultiDimensionalData MultiDimensionalData { get; }
        DashboardUnderlyingDataSet GetUnderlyingData(IList<AxisPoint> targetValues, IList<string> dataMembers);
        AxisPoint GetAxisPoint(string axisName, IList dimensionValues);
    }
}
