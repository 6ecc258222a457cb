// Stand-in for the outside spreadsheet core's behaviour options (DevExpress.XtraSpreadsheet): plain option objects that report
// each change of a value by name.
using System;
using System.Collections.Generic;

namespace DevExpress.XtraSpreadsheet {
    public enum DocumentCapability { Default, Disabled, Enabled, Hidden }
    public enum ShowSelectionMode { Always, Focus }
    public enum MoveActiveCellModeOnEnterPress { None, Down, Right, Up, Left }

    public class OptionChangedEventArgs : EventArgs {
        public OptionChangedEventArgs(string name, object oldValue, object newValue) { Name = name; OldValue = oldValue; NewValue = newValue; }
        public string Name { get; private set; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
    }

    public abstract class SpreadsheetNotificationOptions {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public event EventHandler<OptionChangedEventArgs> Changed;
        protected T Get<T>(string name, T defaultValue) {
            object value;
            return values.TryGetValue(name, out value) ? (T)value : defaultValue;
        }
        protected void Set<T>(string name, T defaultValue, T value) {
            T oldValue = Get(name, defaultValue);
            if(EqualityComparer<T>.Default.Equals(oldValue, value)) return;
            values[name] = value;
            EventHandler<OptionChangedEventArgs> handler = Changed;
            if(handler != null) handler(this, new OptionChangedEventArgs(name, oldValue, value));
        }
    }

    public class SpreadsheetCommentBehaviorOptions : SpreadsheetNotificationOptions {
        public DocumentCapability Insert { get { return Get("Insert", DocumentCapability.Default); } set { Set("Insert", DocumentCapability.Default, value); } }
        public DocumentCapability Edit { get { return Get("Edit", DocumentCapability.Default); } set { Set("Edit", DocumentCapability.Default, value); } }
        public DocumentCapability Delete { get { return Get("Delete", DocumentCapability.Default); } set { Set("Delete", DocumentCapability.Default, value); } }
        public DocumentCapability ShowHide { get { return Get("ShowHide", DocumentCapability.Default); } set { Set("ShowHide", DocumentCapability.Default, value); } }
        public DocumentCapability Move { get { return Get("Move", DocumentCapability.Default); } set { Set("Move", DocumentCapability.Default, value); } }
        public DocumentCapability Resize { get { return Get("Resize", DocumentCapability.Default); } set { Set("Resize", DocumentCapability.Default, value); } }
        public DocumentCapability ShowOnHover { get { return Get("ShowOnHover", DocumentCapability.Default); } set { Set("ShowOnHover", DocumentCapability.Default, value); } }
    }

    public class SpreadsheetDrawingBehaviorOptions : SpreadsheetNotificationOptions {
        public DocumentCapability Move { get { return Get("Move", DocumentCapability.Default); } set { Set("Move", DocumentCapability.Default, value); } }
        public DocumentCapability Resize { get { return Get("Resize", DocumentCapability.Default); } set { Set("Resize", DocumentCapability.Default, value); } }
        public DocumentCapability ChangeZOrder { get { return Get("ChangeZOrder", DocumentCapability.Default); } set { Set("ChangeZOrder", DocumentCapability.Default, value); } }
        public DocumentCapability Rotate { get { return Get("Rotate", DocumentCapability.Default); } set { Set("Rotate", DocumentCapability.Default, value); } }
    }

    public class SpreadsheetSelectionOptions : SpreadsheetNotificationOptions {
        public bool AllowMultiSelection { get { return Get("AllowMultiSelection", true); } set { Set("AllowMultiSelection", true, value); } }
        public bool AllowExtendSelection { get { return Get("AllowExtendSelection", true); } set { Set("AllowExtendSelection", true, value); } }
        public ShowSelectionMode ShowSelectionMode { get { return Get("ShowSelectionMode", ShowSelectionMode.Focus); } set { Set("ShowSelectionMode", ShowSelectionMode.Focus, value); } }
        public MoveActiveCellModeOnEnterPress MoveActiveCellMode { get { return Get("MoveActiveCellMode", MoveActiveCellModeOnEnterPress.Down); } set { Set("MoveActiveCellMode", MoveActiveCellModeOnEnterPress.Down, value); } }
        public bool HideSelection { get { return Get("HideSelection", false); } set { Set("HideSelection", false, value); } }
    }
}
