/*
 * Grid interactivity controller exposing item state, row values by handle, value indexes and
 * raising master filter set.
 */
namespace DevExpress.DashboardWpf.Internal {
    using DevExpress.DashboardCommon;

    public interface IGridInteractivityController {
        DashboardItemState ItemState { get; }
        object[] GetValues(int rowHandle);
        int GetValueIndex(object[] value);
        void RaiseMasterFilterSet();
    }
}
