// Stand-in for the outside WPF spreadsheet's option base (DevExpress.Xpf.Spreadsheet): binds a dependency-object option set to
// its core option object in both directions.
using System;
using System.Windows;
using DevExpress.XtraSpreadsheet;

namespace DevExpress.Xpf.Spreadsheet {
    public abstract class SpreadsheetOptionsBase<T> : DependencyObject where T : SpreadsheetNotificationOptions {
        T source;
        int updatingFromSource;
        public T Source {
            get { return source; }
            set {
                if(object.ReferenceEquals(source, value)) return;
                if(source != null) source.Changed -= OnSourceChanged;
                source = value;
                if(source == null) return;
                // Values set here before the source came are pushed first; the source then reports each of its changes back.
                UpdateSourceProperties();
                source.Changed += OnSourceChanged;
            }
        }
        void OnSourceChanged(object sender, OptionChangedEventArgs e) {
            updatingFromSource++;
            try { UpdateProperty(e.Name, e.NewValue); } finally { updatingFromSource--; }
        }
        protected void UpdateSourceProperty(Action update) {
            if(source != null && updatingFromSource == 0) update();
        }
        protected object GetDefaultValue(DependencyProperty property) {
            return property.GetMetadata(GetType()).DefaultValue;
        }
        public void ReadFromSource() {
            if(source != null) UpdateAllProperties();
        }
        protected abstract void UpdateSourceProperties();
        protected abstract void UpdateProperty(string propertyName, object value);
        protected abstract void UpdateAllProperties();
    }
}
