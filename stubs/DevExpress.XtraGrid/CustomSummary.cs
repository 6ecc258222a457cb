// Stand-in for the WinForms grid's custom summary event (DevExpress.Data): the arguments a view passes to CustomSummaryCalculate.
using System;

namespace DevExpress.Data
{
    public partial class CustomSummaryEventArgs : EventArgs
    {
        public object Item { get; set; }
        public object FieldValue { get; set; }
        public object TotalValue { get; set; }
        public bool TotalValueReady { get; set; }
        public CustomSummaryProcess SummaryProcess { get; set; }
        public int RowHandle { get; set; }
        public bool IsTotalSummary { get; set; }
        public bool IsGroupSummary { get; set; }
        public int GroupRowHandle { get; set; }
        public object GetValue(string fieldName) { return null; }
    }
    public enum CustomSummaryProcess { Start, Calculate, Finalize }
    public delegate void CustomSummaryEventHandler(object sender, CustomSummaryEventArgs e);
}
