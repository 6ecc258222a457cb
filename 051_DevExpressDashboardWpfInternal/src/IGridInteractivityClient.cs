/*
 * Grid-specific interactivity client adding row value lookup by dimension, value-to-index and
 * value-to-tuple mapping, and a selection-changed callback.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.DashboardCommon.ViewerData;

    public interface IGridInteractivityClient : IInteractivityClient {
        object GetDataRowValue(int rowHandle, string dimensionId);
        int GetValueIndex(object[] value);
        AxisPointTuple GetTuple(object[] value);
        void OnSelectionChanged();
    }
}
