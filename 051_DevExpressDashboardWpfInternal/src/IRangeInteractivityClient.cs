/*
 * Range interactivity client exposing a value format model and getting or setting the selection as
 * a pair.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using DevExpress.DashboardCommon.ViewModel;

    public interface IRangeInteractivityClient {
        ValueFormatViewModel FormatModel { get; }
        void SetSelection(Tuple<object, object> selection);
        Tuple<object, object> GetSelection();
    }
}
