// Stand-in for the outside WPF rich-text editor (DevExpress.Xpf.RichEdit) and property grid (DevExpress.Xpf.PropertyGrid): the editor
// keeps its text and its shortcut table; the property grid reads and writes the properties of its selected object by path and lets
// handlers order and expand its rows.
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Forms;

namespace DevExpress.Xpf.RichEdit {
    public partial class RichEditControl : System.Windows.Controls.Control {
        readonly HashSet<Keys> shortcuts = new HashSet<Keys> { Keys.F | Keys.Control, Keys.H | Keys.Control, Keys.P | Keys.Control, Keys.S | Keys.Control };
        public string Text { get; set; }
        public bool ReadOnly { get; set; }
        public bool HasShortcutKey(Keys key, Keys modifiers) { return shortcuts.Contains(key | modifiers); }
        public void AddShortcutKey(Keys key, Keys modifiers) { shortcuts.Add(key | modifiers); }
        public void RemoveShortcutKey(Keys key, Keys modifiers) { shortcuts.Remove(key | modifiers); }
    }
}

namespace DevExpress.Xpf.PropertyGrid {
    public class RowControl : System.Windows.Controls.Control { }
    /// <summary>A row of the property grid: the value it edits and the row it is nested in.</summary>
    public class RowData : DevExpress.Xpf.Editors.EditableDataObject {
        public RowData(RowData parent, string fieldName, object value) : base(value) { Parent = parent; FieldName = fieldName; }
        public RowData Parent { get; private set; }
        public string FieldName { get; private set; }
    }
    /// <summary>The editor of a property-grid cell, which knows its grid.</summary>
    public class CellEditor : System.Windows.Controls.ContentControl {
        public PropertyGridControl PropertyGrid { get; set; }
    }
    public enum HeaderHighlightingMode { None, OnlyHeader, Full }
    public enum PropertyGridSortMode { Unspecified, NoSort, Ascending, Descending, Definitions, Custom }

    /// <summary>A row definition: the row template it is shown with.</summary>
    public abstract class PropertyDefinitionBase : DependencyObject {
        public ControlTemplate RowTemplate { get; set; }
    }
    /// <summary>Which property path a row shows.</summary>
    public class PropertyDefinition : PropertyDefinitionBase {
        public string Path { get; set; }
    }

    /// <summary>A row as the sort event sees it: its description and its child rows.</summary>
    public class RowInfo {
        readonly List<RowInfo> children = new List<RowInfo>();
        public RowInfo(string path, object description) { Path = path; Description = description; }
        public string Path { get; private set; }
        public object Description { get; private set; }
        public List<RowInfo> Children { get { return children; } }
    }
    public class PropertyGridSortingEventArgs : RoutedEventArgs {
        public PropertyGridSortingEventArgs(IEnumerable<RowInfo> sourceCollection) { SourceCollection = sourceCollection; ResultCollection = sourceCollection; }
        public IEnumerable<RowInfo> SourceCollection { get; private set; }
        public IEnumerable<RowInfo> ResultCollection { get; set; }
    }
    public class CustomExpandEventArgs : RoutedEventArgs {
        public CustomExpandEventArgs(RowInfo row, bool isExpanded) { Row = row; IsExpanded = isExpanded; }
        public RowInfo Row { get; private set; }
        public bool IsExpanded { get; set; }
    }

    /// <summary>Shows the properties of SelectedObject; rows are addressed by their dotted property path.</summary>
    public class PropertyGridControl : System.Windows.Controls.Control {
        public static readonly DependencyProperty SelectedObjectProperty = DependencyProperty.Register("SelectedObject", typeof(object), typeof(PropertyGridControl), new PropertyMetadata(null));
        readonly System.Collections.ObjectModel.ObservableCollection<PropertyDefinitionBase> propertyDefinitions = new System.Collections.ObjectModel.ObservableCollection<PropertyDefinitionBase>();
        public object SelectedObject { get { return GetValue(SelectedObjectProperty); } set { SetValue(SelectedObjectProperty, value); } }
        public System.Collections.ObjectModel.ObservableCollection<PropertyDefinitionBase> PropertyDefinitions { get { return propertyDefinitions; } }
        public bool ShowCategories { get; set; } = true;
        public bool ShowGridLines { get; set; } = true;
        public bool ShowSearchBox { get; set; } = true;
        public bool ShowToolPanel { get; set; } = true;
        public bool ShowMenuButtonInRows { get; set; } = true;
        public HeaderHighlightingMode HighlightingMode { get; set; } = HeaderHighlightingMode.OnlyHeader;
        public PropertyGridSortMode SortMode { get; set; }
        public event EventHandler<PropertyGridSortingEventArgs> Sort;
        public event EventHandler<CustomExpandEventArgs> CustomExpand;
        public string SelectedPropertyPath { get; set; }
        public object SelectedPropertyValue { get { return GetRowValueByRowPath(SelectedPropertyPath); } }
        static System.Reflection.PropertyInfo Find(object owner, string name) { return owner == null ? null : owner.GetType().GetProperty(name); }
        public object GetRowValueByRowPath(string path) {
            object value = SelectedObject;
            if(string.IsNullOrEmpty(path)) return value;
            foreach(string part in path.Split('.')) {
                System.Reflection.PropertyInfo property = Find(value, part);
                if(property == null) return null;
                value = property.GetValue(value, null);
            }
            return value;
        }
        /// <summary>Writes the value to the property at the end of the path; false when the path does not lead to a writable property.</summary>
        public bool SetRowValueByRowPath(string path, object value) {
            if(string.IsNullOrEmpty(path)) return false;
            int dot = path.LastIndexOf('.');
            object owner = dot < 0 ? SelectedObject : GetRowValueByRowPath(path.Substring(0, dot));
            System.Reflection.PropertyInfo property = Find(owner, dot < 0 ? path : path.Substring(dot + 1));
            if(property == null || !property.CanWrite) return false;
            property.SetValue(owner, value, null);
            return true;
        }
        /// <summary>Orders the rows: with the custom sort mode, the Sort handlers decide.</summary>
        public IEnumerable<RowInfo> SortRows(IEnumerable<RowInfo> rows) {
            if(SortMode != PropertyGridSortMode.Custom || Sort == null) return rows;
            PropertyGridSortingEventArgs args = new PropertyGridSortingEventArgs(rows);
            Sort(this, args);
            return args.Handled ? args.ResultCollection : rows;
        }
        public bool IsRowExpanded(RowInfo row, bool defaultValue) {
            if(CustomExpand == null) return defaultValue;
            CustomExpandEventArgs args = new CustomExpandEventArgs(row, defaultValue);
            CustomExpand(this, args);
            return args.Handled ? args.IsExpanded : defaultValue;
        }
    }
}
