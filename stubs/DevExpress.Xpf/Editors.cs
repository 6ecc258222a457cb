// Stand-in for the outside WPF editors (DevExpress.Xpf.Editors, .Settings, .Helpers): text and combo editors that keep an edit value
// and format its display text, editor settings that create editors, and the display-text provider hook.
using System;
using System.Collections;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Editors {
    public interface IBaseEdit {
        object EditValue { get; set; }
        string DisplayText { get; }
    }

    public abstract partial class BaseEdit : Control, IBaseEdit {
        public static readonly DependencyProperty EditValueProperty = DependencyProperty.Register("EditValue", typeof(object), typeof(BaseEdit), new FrameworkPropertyMetadata(null, FrameworkPropertyMetadataOptions.AffectsRender, (d, e) => ((BaseEdit)d).OnEditValueChanged(e.OldValue, e.NewValue)));
        public static readonly DependencyProperty DisplayFormatStringProperty = DependencyProperty.Register("DisplayFormatString", typeof(string), typeof(BaseEdit), new PropertyMetadata(null));
        public static readonly DependencyProperty IsReadOnlyProperty = DependencyProperty.Register("IsReadOnly", typeof(bool), typeof(BaseEdit), new PropertyMetadata(false));
        public object EditValue { get { return GetValue(EditValueProperty); } set { SetValue(EditValueProperty, value); } }
        public string DisplayFormatString { get { return (string)GetValue(DisplayFormatStringProperty); } set { SetValue(DisplayFormatStringProperty, value); } }
        public bool IsReadOnly { get { return (bool)GetValue(IsReadOnlyProperty); } set { SetValue(IsReadOnlyProperty, value); } }
        public event EventHandler EditValueChanged;
        protected virtual void OnEditValueChanged(object oldValue, object newValue) {
            EventHandler handler = EditValueChanged;
            if(handler != null) handler(this, EventArgs.Empty);
        }
        /// <summary>The edit value formatted by DisplayFormatString, then passed to GetCustomDisplayText and the total display-text provider.</summary>
        public string DisplayText {
            get {
                object value = EditValue;
                string text = value == null ? string.Empty : (string.IsNullOrEmpty(DisplayFormatString) ? Convert.ToString(value) : string.Format(DisplayFormatString, value));
                text = GetCustomDisplayText(value, text);
                IDisplayTextProvider provider = Helpers.BaseEditHelper.GetTotalDisplayTextProvider(this);
                string providerText;
                if(provider != null && provider.GetDisplayText(text, value, out providerText) == true) text = providerText;
                return text;
            }
        }
        protected virtual string GetCustomDisplayText(object editValue, string displayText) { return displayText; }
    }

    public partial class TextEditBase : BaseEdit { }
    public partial class TextEdit : TextEditBase { }
    public partial class ButtonEdit : TextEdit { }
    public partial class PopupBaseEdit : ButtonEdit { }
    public partial class LookUpEditBase : PopupBaseEdit {
        public static readonly DependencyProperty ItemsSourceProperty = DependencyProperty.Register("ItemsSource", typeof(object), typeof(LookUpEditBase), new PropertyMetadata(null));
        public object ItemsSource { get { return GetValue(ItemsSourceProperty); } set { SetValue(ItemsSourceProperty, value); } }
        /// <summary>
        /// DisplayMember and ValueMember are plain properties in this stub, with no registered
        /// dependency property, so a style setter or a binding cannot target them. In the library
        /// both are dependency properties of LookUpEditBase.
        /// </summary>
        public string DisplayMember { get; set; }
        public string ValueMember { get; set; }
    }
    public partial class ComboBoxEdit : LookUpEditBase { }

    /// <summary>A list of items with one selected item; SelectedIndexChanged follows the selection.</summary>
    public partial class ListBoxEdit : BaseEdit {
        readonly System.Collections.ObjectModel.ObservableCollection<object> items = new System.Collections.ObjectModel.ObservableCollection<object>();
        int selectedIndex = -1;
        public ListBoxEdit() {
            items.CollectionChanged += (s, e) => { if(selectedIndex >= items.Count) SelectedIndex = items.Count - 1; };
        }
        public System.Collections.ObjectModel.ObservableCollection<object> Items { get { return items; } }
        public int SelectedIndex {
            get { return selectedIndex; }
            set {
                int index = value < -1 || value >= items.Count ? -1 : value;
                if(index == selectedIndex) return;
                selectedIndex = index;
                EditValue = SelectedItem;
                RoutedEventHandler handler = SelectedIndexChanged;
                if(handler != null) handler(this, new RoutedEventArgs());
            }
        }
        public object SelectedItem {
            get { return selectedIndex < 0 ? null : items[selectedIndex]; }
            set { SelectedIndex = items.IndexOf(value); }
        }
        public event RoutedEventHandler SelectedIndexChanged;
    }

    /// <summary>Replaces an editor's display text: true takes displayText, false keeps the original, null leaves it to the editor.</summary>
    public interface IDisplayTextProvider {
        bool? GetDisplayText(string originalDisplayText, object value, out string displayText);
    }

    public interface IDefaultEditorViewInfo { }

    /// <summary>A value being edited, with the value it had before editing began.</summary>
    public class EditableDataObject : System.ComponentModel.INotifyPropertyChanged {
        object value;
        public EditableDataObject(object value) { this.value = value; OriginalValue = value; }
        public object OriginalValue { get; private set; }
        public object Value {
            get { return value; }
            set {
                if(object.Equals(this.value, value)) return;
                this.value = value;
                System.ComponentModel.PropertyChangedEventHandler handler = PropertyChanged;
                if(handler != null) handler(this, new System.ComponentModel.PropertyChangedEventArgs("Value"));
            }
        }
        public bool IsModified { get { return !object.Equals(value, OriginalValue); } }
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
    }
}

namespace DevExpress.Xpf.Editors.Helpers {
    public enum EditorOptimizationMode { Disabled, Simple, Extended }

    public static class BaseEditHelper {
        public static readonly DependencyProperty TotalDisplayTextProviderProperty = DependencyProperty.RegisterAttached("TotalDisplayTextProvider", typeof(IDisplayTextProvider), typeof(BaseEditHelper), new PropertyMetadata(null));
        public static IDisplayTextProvider GetTotalDisplayTextProvider(DependencyObject d) { return (IDisplayTextProvider)d.GetValue(TotalDisplayTextProviderProperty); }
        public static void SetTotalDisplayTextProvider(DependencyObject d, IDisplayTextProvider value) { d.SetValue(TotalDisplayTextProviderProperty, value); }
    }
}

namespace DevExpress.Xpf.Editors.Settings {
    using DevExpress.Xpf.Editors.Helpers;

    /// <summary>Describes an editor for a grid column and creates it on demand.</summary>
    public abstract partial class BaseEditSettings : DependencyObject {
        public static readonly DependencyProperty DisplayFormatProperty = DependencyProperty.Register("DisplayFormat", typeof(string), typeof(BaseEditSettings), new PropertyMetadata(null));
        public string DisplayFormat { get { return (string)GetValue(DisplayFormatProperty); } set { SetValue(DisplayFormatProperty, value); } }
        public abstract IBaseEdit CreateEditor(bool assignEditorSettings, IDefaultEditorViewInfo defaultViewInfo, EditorOptimizationMode optimizationMode);
        public IBaseEdit CreateEditor() { return CreateEditor(true, null, EditorOptimizationMode.Disabled); }
        /// <summary>
        /// Copies only DisplayFormat into the editor, and only when it is not null. The library's
        /// settings also pass their other properties on to the editor they create.
        /// </summary>
        protected void AssignTo(BaseEdit edit) { if(edit != null && DisplayFormat != null) edit.DisplayFormatString = DisplayFormat; }
    }

    public partial class TextEditSettings : BaseEditSettings {
        public override IBaseEdit CreateEditor(bool assignEditorSettings, IDefaultEditorViewInfo defaultViewInfo, EditorOptimizationMode optimizationMode) {
            TextEdit edit = new TextEdit();
            if(assignEditorSettings) AssignTo(edit);
            return edit;
        }
    }

    /// <summary>A sparkline in a grid cell: the series of values it draws, and whether the ends are marked.</summary>
    public partial class SparklineStyleSettings : DependencyObject {
        public bool HighlightStartPoint { get; set; }
        public bool HighlightEndPoint { get; set; }
        public bool HighlightMinPoint { get; set; }
        public bool HighlightMaxPoint { get; set; }
    }

    public class SparklineEditSettings : BaseEditSettings {
        public SparklineStyleSettings StyleSettings { get; set; }
        /// <summary>
        /// Builds a plain TextEdit here, so a sparkline column shows text. The library's sparkline
        /// settings create a sparkline editor that draws the series.
        /// </summary>
        public override IBaseEdit CreateEditor(bool assignEditorSettings, IDefaultEditorViewInfo defaultViewInfo, EditorOptimizationMode optimizationMode) {
            TextEdit edit = new TextEdit();
            if(assignEditorSettings) AssignTo(edit);
            return edit;
        }
    }
}
