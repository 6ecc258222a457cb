// Stand-in for the outside WPF pivot grid (DevExpress.Xpf.PivotGrid): cell and field-value infos carried by its mouse events, and the
// converters that read them from event arguments.
using System;
using System.Windows;
using DevExpress.Mvvm.UI;

namespace DevExpress.Xpf.PivotGrid {
    public partial class CellInfo {
        public CellInfo(int columnIndex, int rowIndex, object value) { ColumnIndex = columnIndex; RowIndex = rowIndex; Value = value; }
        public int ColumnIndex { get; private set; }
        public int RowIndex { get; private set; }
        public object Value { get; private set; }
    }
    public partial class FieldValueInfo {
        public FieldValueInfo(string fieldName, object value, bool isColumn) { FieldName = fieldName; Value = value; IsColumn = isColumn; }
        public string FieldName { get; private set; }
        public object Value { get; private set; }
        public bool IsColumn { get; private set; }
    }
    /// <summary>Arguments of a pivot grid mouse event: the cell or the field value under the mouse.</summary>
    public class PivotMouseEventArgs : EventArgs {
        public PivotMouseEventArgs(CellInfo cellInfo, FieldValueInfo fieldValueInfo) { CellInfo = cellInfo; FieldValueInfo = fieldValueInfo; }
        public CellInfo CellInfo { get; private set; }
        public FieldValueInfo FieldValueInfo { get; private set; }
    }
    public class EventArgsToCellInfoConverter : EventArgsConverterBase<PivotMouseEventArgs> {
        protected override object Convert(object sender, PivotMouseEventArgs args) { return args.CellInfo; }
    }
    public class EventArgsToFieldValueInfoConverter : EventArgsConverterBase<PivotMouseEventArgs> {
        protected override object Convert(object sender, PivotMouseEventArgs args) { return args.FieldValueInfo; }
    }
}
