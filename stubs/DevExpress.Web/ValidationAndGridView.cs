// Stand-in for the WebForms library's validating editor, grid view and its columns, as the framework's web fragments 012 and 039 use them.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    public enum ErrorDisplayMode { None, Text, ImageWithText, ImageWithTooltip }
    public enum ErrorTextPosition { Right, Left, Top, Bottom }
    public enum Display { None, Static, Dynamic }
    public enum GridViewStatusBarMode { Auto, Hidden, Visible }
    public enum GridViewPagerMode { ShowPager, ShowAllRecords, EndlessPaging }
    public enum ScrollBarMode { Hidden, Visible, Auto }

    /// <summary>How an editor shows a failed check: the error's display mode, its position and whether space is kept for it.</summary>
    public partial class ValidationSettings {
        public ValidationSettings() { ErrorDisplayMode = ErrorDisplayMode.ImageWithText; ErrorTextPosition = ErrorTextPosition.Right; Display = Display.Static; }
        public virtual ErrorDisplayMode ErrorDisplayMode { get; set; }
        public ErrorTextPosition ErrorTextPosition { get; set; }
        public Display Display { get; set; }
    }

    /// <summary>Client-side events of any control, set by name (the framework's helpers assign handlers to events they name).</summary>
    public class NamedClientSideEvents : ClientSideEventsBase {
        readonly List<string> names = new List<string>();
        public NamedClientSideEvents() { }
        public NamedClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        public string this[string eventName] {
            get { return GetEventHandler(eventName); }
            set {
                if(!names.Contains(eventName)) names.Add(eventName);
                SetEventHandler(eventName, value);
            }
        }
        protected override void AddEventNames(List<string> eventNames) {
            base.AddEventNames(eventNames);
            eventNames.AddRange(names.Where(n => !eventNames.Contains(n)));
        }
    }

    /// <summary>An editor that checks its value on the client: validation settings, client properties and events by name.</summary>
    public partial class ASPxEdit : ASPxEditBase {
        readonly ValidationSettings validationSettings = new ValidationSettings();
        public ValidationSettings ValidationSettings { get { return Properties != null ? Properties.ValidationSettings : validationSettings; } }
        public Dictionary<string, object> JSProperties { get { return JSPropertiesInternal; } }
        public NamedClientSideEvents ClientSideEvents { get { return (NamedClientSideEvents)ClientSideEventsInternal; } }
        protected override ClientSideEventsBase CreateClientSideEvents() { return new NamedClientSideEvents(this); }
    }

    /// <summary>A column of a grid view.</summary>
    public partial class GridViewColumn : WebColumnBase { }
    /// <summary>A column bound to a data field; its edit template (when set) makes the cell's editor.</summary>
    public partial class GridViewDataColumn : GridViewColumn {
        public GridViewDataColumn() { }
        public GridViewDataColumn(string fieldName) { FieldName = fieldName; }
        public string FieldName { get { return GetStringProperty("FieldName", string.Empty); } set { SetStringProperty("FieldName", string.Empty, value); } }
        public ITemplate EditItemTemplate { get; set; }
    }
    /// <summary>The column of the row commands (edit, delete ...).</summary>
    public partial class GridViewCommandColumn : GridViewColumn { }
    /// <summary>The columns of a grid view, also found by field name or name.</summary>
    public partial class GridViewColumnCollection : GridColumnCollection {
        public GridViewColumnCollection(IWebControlObject owner) : base(owner) { }
        public GridViewColumn this[string fieldNameOrName] {
            get {
                return this.OfType<GridViewColumn>().FirstOrDefault(c => c is GridViewDataColumn && ((GridViewDataColumn)c).FieldName == fieldNameOrName)
                    ?? this.OfType<GridViewColumn>().FirstOrDefault(c => c.Name == fieldNameOrName);
            }
        }
    }
    public partial class ASPxGridViewSettings : ASPxGridSettings {
        public ASPxGridViewSettings() { }
        public ASPxGridViewSettings(ASPxGridView grid) : base(grid) { }
        /// <summary>
        /// This stub declares only four grid settings; the library's class has many more, such as
        /// ShowFilterRow, ShowGroupPanel and ShowFooter.
        /// </summary>
        public GridViewStatusBarMode ShowStatusBar { get { return GetEnumProperty("ShowStatusBar", GridViewStatusBarMode.Auto); } set { SetEnumProperty("ShowStatusBar", GridViewStatusBarMode.Auto, value); } }
        public bool ShowHeaderFilterButton { get { return GetBoolProperty("ShowHeaderFilterButton", false); } set { SetBoolProperty("ShowHeaderFilterButton", false, value); } }
        public ScrollBarMode VerticalScrollBarMode { get { return GetEnumProperty("VerticalScrollBarMode", ScrollBarMode.Hidden); } set { SetEnumProperty("VerticalScrollBarMode", ScrollBarMode.Hidden, value); } }
        public int VerticalScrollableHeight { get { return GetIntProperty("VerticalScrollableHeight", 0); } set { SetIntProperty("VerticalScrollableHeight", 0, value); } }
    }
    public partial class ASPxGridViewPagerSettings {
        public GridViewPagerMode Mode { get; set; }
    }
    public class GridViewBatchEditSettings : GridBatchEditSettings {
        public GridViewBatchEditSettings() { }
        public GridViewBatchEditSettings(ASPxGridView grid) : base(grid) { }
        /// <summary>
        /// This stub gives batch editing only this setting; the library's class also has others,
        /// such as EditMode and StartEditAction.
        /// </summary>
        public bool AllowValidationOnEndEdit { get { return GetBoolProperty("AllowValidationOnEndEdit", false); } set { SetBoolProperty("AllowValidationOnEndEdit", false, value); } }
    }
    public partial class ASPxGridViewEditingSettings {
        GridViewBatchEditSettings batchEditSettings;
        public GridViewBatchEditSettings BatchEditSettings { get { return batchEditSettings ?? (batchEditSettings = CreateBatchEditSettings() as GridViewBatchEditSettings ?? new GridViewBatchEditSettings(Grid)); } }
    }
    /// <summary>A grid of rows and columns with its settings, client properties and client events.</summary>
    public partial class ASPxGridView : ASPxGridBase {
        GridViewColumnCollection columns;
        ASPxGridViewPagerSettings settingsPager;
        ASPxGridViewEditingSettings settingsEditing;
        public ASPxGridView() { }
        public GridViewColumnCollection Columns { get { return columns ?? (columns = CreateColumnCollection() as GridViewColumnCollection ?? new GridViewColumnCollection(this)); } }
        public IList<GridViewDataColumn> DataColumns { get { return Columns.OfType<GridViewDataColumn>().ToList(); } }
        public new ASPxGridViewSettings Settings { get { return (ASPxGridViewSettings)base.Settings; } }
        public ASPxGridViewPagerSettings SettingsPager { get { return settingsPager ?? (settingsPager = CreateSettingsPager() as ASPxGridViewPagerSettings ?? new ASPxGridViewPagerSettings(this)); } }
        public ASPxGridViewEditingSettings SettingsEditing { get { return settingsEditing ?? (settingsEditing = CreateSettingsEditing() as ASPxGridViewEditingSettings ?? new ASPxGridViewEditingSettings(this)); } }
        public Dictionary<string, object> JSProperties { get { return JSPropertiesInternal; } }
        public GridViewClientSideEvents ClientSideEvents { get { return (GridViewClientSideEvents)ClientSideEventsInternal; } }
        protected override ClientSideEventsBase CreateClientSideEvents() { return new GridViewClientSideEvents(this); }
    }
    public class ASPxGridViewClientJSPropertiesEventArgs : CustomJSPropertiesEventArgs {
        public ASPxGridViewClientJSPropertiesEventArgs(Dictionary<string, object> properties) : base(properties) { }
    }
    public delegate void ASPxGridViewClientJSPropertiesEventHandler(object sender, ASPxGridViewClientJSPropertiesEventArgs e);
    public partial class ASPxGridView {
        /// <summary>Raised when the client object's properties are written: handlers add their own.</summary>
        public event ASPxGridViewClientJSPropertiesEventHandler CustomJSProperties;
        protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            if(CustomJSProperties == null) return;
            Dictionary<string, object> custom = new Dictionary<string, object>();
            CustomJSProperties(this, new ASPxGridViewClientJSPropertiesEventArgs(custom));
            foreach(KeyValuePair<string, object> pair in custom) properties[pair.Key] = pair.Value;
        }
        /// <summary>The client object's properties as the page would get them.</summary>
        public System.Collections.Specialized.OrderedDictionary GetClientObjectProperties() {
            System.Collections.Specialized.OrderedDictionary properties = new System.Collections.Specialized.OrderedDictionary();
            GetCreateClientObjectProperties(properties);
            return properties;
        }
    }
    /// <summary>Client-side events of a popup control.</summary>
    public class PopupControlClientSideEvents : NamedClientSideEvents {
        public PopupControlClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        /// <summary>
        /// Only four of the popup's client events have properties in this stub; the library's class
        /// also has others, such as PopUp, CloseUp and Shown, which here can be set only through
        /// the name indexer.
        /// </summary>
        public string Closing { get { return this["Closing"]; } set { this["Closing"] = value; } }
        public string Resize { get { return this["Resize"]; } set { this["Resize"] = value; } }
        public string CloseButtonClick { get { return this["CloseButtonClick"]; } set { this["CloseButtonClick"] = value; } }
        public string AfterResizing { get { return this["AfterResizing"]; } set { this["AfterResizing"] = value; } }
    }
    public partial class ASPxPopupControl {
        public bool Maximized { get; set; }
        public PopupControlClientSideEvents ClientSideEvents { get { return (PopupControlClientSideEvents)ClientSideEventsInternal; } }
        protected override ClientSideEventsBase CreateClientSideEvents() { return new PopupControlClientSideEvents(this); }
    }
}

namespace DevExpress.Web.Rendering {
    /// <summary>Names the controls' rendering namespace, which the web fragments import.</summary>
    public static class RenderingNamespace { }
}
