// Stand-in for the outside WPF data grid (DevExpress.Xpf.Grid): a grid control with a view and columns, the columns' field names and
// widths, summary-calculation events and best-fit. No rendering.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Editors.Settings;

namespace DevExpress.Xpf.Grid {
    /// <summary>Gives a tree list the children of an item.</summary>
    public interface IChildNodesSelector { System.Collections.IEnumerable SelectChildren(object item); }
    public enum GridColumnUnitType { Auto, Pixel, Star }
    public struct GridColumnWidth {
        public GridColumnWidth(double value, GridColumnUnitType unitType) { Value = value; UnitType = unitType; }
        public double Value { get; }
        public GridColumnUnitType UnitType { get; }
    }

    public abstract partial class ColumnBase : FrameworkContentElement {
        public static readonly DependencyProperty FieldNameProperty = DependencyProperty.Register("FieldName", typeof(string), typeof(ColumnBase), new PropertyMetadata(null));
        public static readonly DependencyProperty WidthProperty = DependencyProperty.Register("Width", typeof(GridColumnWidth), typeof(ColumnBase), new PropertyMetadata(new GridColumnWidth(0, GridColumnUnitType.Auto)));
        public static readonly DependencyProperty HeaderProperty = DependencyProperty.Register("Header", typeof(object), typeof(ColumnBase), new PropertyMetadata(null));
        public string FieldName { get { return (string)GetValue(FieldNameProperty); } set { SetValue(FieldNameProperty, value); } }
        public GridColumnWidth Width { get { return (GridColumnWidth)GetValue(WidthProperty); } set { SetValue(WidthProperty, value); } }
        public object Header { get { return GetValue(HeaderProperty); } set { SetValue(HeaderProperty, value); } }
        public BaseEditSettings EditSettings { get; set; }
        public double ActualWidth { get; internal set; }
        public DataViewBase View { get; internal set; }
    }
    public partial class GridColumn : ColumnBase {
        public static readonly DependencyProperty CellTemplateProperty = DependencyProperty.Register("CellTemplate", typeof(DataTemplate), typeof(GridColumn), new PropertyMetadata(null));
        public DataTemplate CellTemplate { get { return (DataTemplate)GetValue(CellTemplateProperty); } set { SetValue(CellTemplateProperty, value); } }
    }

    public partial class GridColumnCollection : ObservableCollection<GridColumn> { }

    /// <summary>What a cell template binds to: the column and the cell's value.</summary>
    public class GridColumnData : DependencyObject {
        public ColumnBase Column { get; set; }
        public object Value { get; set; }
    }

    public class ItemsSourceChangedEventArgs : RoutedEventArgs {
        public ItemsSourceChangedEventArgs(object oldItemsSource, object newItemsSource) { OldItemsSource = oldItemsSource; NewItemsSource = newItemsSource; }
        public object OldItemsSource { get; private set; }
        public object NewItemsSource { get; private set; }
    }

    public enum CustomSummaryProcess { Start, Calculate, Finalize }
    public partial class CustomSummaryEventArgs : EventArgs {
        public CustomSummaryEventArgs(CustomSummaryProcess process, object fieldValue, int rowHandle) { SummaryProcess = process; FieldValue = fieldValue; RowHandle = rowHandle; }
        public CustomSummaryProcess SummaryProcess { get; private set; }
        public object FieldValue { get; private set; }
        public int RowHandle { get; private set; }
        public object TotalValue { get; set; }
        public bool TotalValueReady { get; set; }
    }

    public abstract partial class DataControlBase : Control {
        public static readonly DependencyProperty ItemsSourceProperty = DependencyProperty.Register("ItemsSource", typeof(object), typeof(DataControlBase), new PropertyMetadata(null, (d, e) => ((DataControlBase)d).OnItemsSourceChanged(e.OldValue, e.NewValue)));
        public object ItemsSource { get { return GetValue(ItemsSourceProperty); } set { SetValue(ItemsSourceProperty, value); } }
        public event EventHandler<ItemsSourceChangedEventArgs> ItemsSourceChanged;
        protected virtual void OnItemsSourceChanged(object oldValue, object newValue) {
            EventHandler<ItemsSourceChangedEventArgs> handler = ItemsSourceChanged;
            if(handler != null) handler(this, new ItemsSourceChangedEventArgs(oldValue, newValue));
        }
    }

    public abstract partial class DataViewBase : Control {
        public DataControlBase DataControl { get; internal set; }
    }
    public partial class GridViewBase : DataViewBase { }
    public partial class TableView : GridViewBase {
        /// <summary>Sizes the column to its widest text: the header and the values of the grid's rows.</summary>
        public void BestFitColumn(ColumnBase column) {
            GridControl grid = DataControl as GridControl;
            double width = MeasureText(Convert.ToString(column.Header ?? column.FieldName));
            IEnumerable rows = grid == null ? null : grid.ItemsSource as IEnumerable;
            if(rows != null)
                foreach(object row in rows) width = Math.Max(width, MeasureText(Convert.ToString(GridControl.GetFieldValue(row, column.FieldName))));
            column.ActualWidth = width;
        }
        /// <summary>
        /// Width here comes from character count alone, 7 per character plus 12, so "Price" gives
        /// 5*7+12 = 47 and empty or null text gives 0; the library's best-fit instead measures the
        /// header and cells as they are rendered.
        /// </summary>
        static double MeasureText(string text) { return string.IsNullOrEmpty(text) ? 0 : text.Length * 7 + 12; }
    }

    public partial class GridControl : DataControlBase {
        public static readonly DependencyProperty ViewProperty = DependencyProperty.Register("View", typeof(DataViewBase), typeof(GridControl), new PropertyMetadata(null, (d, e) => {
            GridControl grid = (GridControl)d;
            DataViewBase view = e.NewValue as DataViewBase;
            if(view != null) view.DataControl = grid;
            foreach(GridColumn column in grid.Columns) column.View = view;
        }));
        readonly GridColumnCollection columns = new GridColumnCollection();
        public GridControl() {
            columns.CollectionChanged += (s, e) => { if(e.NewItems != null) foreach(GridColumn c in e.NewItems) c.View = View; };
        }
        public DataViewBase View { get { return (DataViewBase)GetValue(ViewProperty); } set { SetValue(ViewProperty, value); } }
        public GridColumnCollection Columns { get { return columns; } }
        /// <summary>
        /// Nothing in this stub raises this event by itself, unlike the library's grid, which
        /// raises it for custom summary items in Start, Calculate and Finalize steps while it
        /// computes summaries.
        /// </summary>
        public event EventHandler<CustomSummaryEventArgs> CustomSummary;
        protected void RaiseCustomSummary(CustomSummaryEventArgs e) { EventHandler<CustomSummaryEventArgs> handler = CustomSummary; if(handler != null) handler(this, e); }
        IList Rows {
            get {
                IList list = ItemsSource as IList;
                if(list != null) return list;
                IEnumerable items = ItemsSource as IEnumerable;
                ArrayList rows = new ArrayList();
                if(items != null) foreach(object item in items) rows.Add(item);
                return rows;
            }
        }
        /// <summary>Data rows have handles 0..n-1, in list order (no sorting or grouping here).</summary>
        public bool IsValidRowHandle(int rowHandle) { return rowHandle >= 0 && rowHandle < Rows.Count; }
        public int GetListIndexByRowHandle(int rowHandle) { return IsValidRowHandle(rowHandle) ? rowHandle : -1; }
        public object GetRow(int rowHandle) { return IsValidRowHandle(rowHandle) ? Rows[rowHandle] : null; }
        /// <summary>The value of a (dotted) field path on a row object.</summary>
        public static object GetFieldValue(object row, string fieldName) {
            object value = row;
            if(string.IsNullOrEmpty(fieldName)) return value;
            foreach(string part in fieldName.Split('.')) {
                if(value == null) return null;
                System.Reflection.PropertyInfo property = value.GetType().GetProperty(part);
                value = property == null ? null : property.GetValue(value, null);
            }
            return value;
        }
    }
}
