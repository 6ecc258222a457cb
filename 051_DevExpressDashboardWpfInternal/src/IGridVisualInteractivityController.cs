/*
 * Drives grid visual interactivity. It holds the current item and selected items, reads row
 * values, and handles clicks and double clicks by row handle. It sets the master filter or updates
 * the selection from axis point tuples. Changes can be wrapped in paired BeginUpdate and EndUpdate
 * calls.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Collections;
    using System.Collections.Generic;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.ViewerData;

    public interface IGridVisualInteractivityController {
        object CurrentItem { get; set; }
        IList SelectedItems { get; }
        object[] GetValues(int rowHandle);
        void ProcessMouseClick(int rowHandle);
        void ProcessMouseDoubleClick(int rowHandle);
        void SetMasterFilter(IList<AxisPointTuple> tuples);
        void UpdateSelection(List<AxisPointTuple> tuples);
        void BeginUpdate();
        void EndUpdate();
    }
}
