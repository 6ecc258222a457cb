// Stand-in for the application framework's ASP.NET platform: web application, popup window, ASPx editors and script helpers, written from the callers in 012 and 039.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;
using DevExpress.Web;

namespace DevExpress.ExpressApp.Web {
    /// <summary>Values that the browser and the server share between requests, by name.</summary>
    public class ClientServerInfo {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        /// <summary>The value of the name, converted to T; default(T) when the client never sent it.</summary>
        public T GetValue<T>(string name) {
            object value;
            if(!values.TryGetValue(name, out value) || value == null) return default(T);
            return value is T ? (T)value : (T)Convert.ChangeType(value, typeof(T), System.Globalization.CultureInfo.InvariantCulture);
        }
        public void SetValue(string name, object value) { values[name] = value; }
        public bool Contains(string name) { return values.ContainsKey(name); }
    }
    /// <summary>Turns view shortcuts into the hash part of a page's address and back.</summary>
    public partial class RequestManager {
        public string GetQueryString(ViewShortcut shortcut) {
            return string.Join("&", shortcut.Where(p => !string.IsNullOrEmpty(p.Value)).Select(p => HttpUtility.UrlEncode(p.Key) + "=" + HttpUtility.UrlEncode(p.Value)));
        }
        public ViewShortcut GetViewShortcut(string queryString) {
            ViewShortcut result = new ViewShortcut();
            foreach(string part in (queryString ?? "").TrimStart('#', '?').Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries)) {
                int i = part.IndexOf('=');
                if(i > 0) result[HttpUtility.UrlDecode(part.Substring(0, i))] = HttpUtility.UrlDecode(part.Substring(i + 1));
            }
            return result;
        }
    }
    /// <summary>The application of the ASP.NET platform: its client info and request manager.</summary>
    public partial class WebApplication : XafApplication {
        public const string NoHeaderPopupWindowTemplatePage = "Dialog.aspx";
        public static bool EnableMultipleBrowserTabsSupport { get; set; }
        readonly ClientServerInfo clientServerInfo = new ClientServerInfo();
        readonly RequestManager requestManager = new RequestManager();
        public ClientServerInfo ClientServerInfo { get { return clientServerInfo; } }
        public RequestManager RequestManager { get { return requestManager; } }
    }
    /// <summary>A window shown in a popup over the page that opened it.</summary>
    public class PopupWindow : Window {
        public PopupWindow(XafApplication application, TemplateContext context, ICollection<Controller> controllers)
            : base(application, context, controllers, false, true) { }
        /// <summary>Whether the opening page is redrawn when the popup's close button is clicked.</summary>
        public bool RefreshParentWindowOnCloseButtonClick { get; set; }
    }
    public static class WebApplicationStyleManager {
        static WebApplicationStyleManager() { IsNewStyle = true; }
        public static bool IsNewStyle { get; set; }
    }
}

namespace DevExpress.ExpressApp.Web.SystemModule {
    /// <summary>The ASP.NET platform's system module.</summary>
    public sealed class SystemAspNetModule : ModuleBase { }
}

namespace DevExpress.ExpressApp.Web.Utils {
    /// <summary>Joins client-side handlers to a control's events: a handler added under a key replaces the earlier one of that key,
    /// handlers of other keys run one after the other.</summary>
    public static class ClientSideEventsHelper {
        static readonly System.Runtime.CompilerServices.ConditionalWeakTable<object, Dictionary<string, Dictionary<string, string>>> handlers =
            new System.Runtime.CompilerServices.ConditionalWeakTable<object, Dictionary<string, Dictionary<string, string>>>();
        public static void AssignClientHandlerSafe(Control control, string eventName, string handlerScript, string handlerKey) {
            NamedClientSideEvents events = GetClientSideEvents(control);
            if(events == null) throw new ArgumentException("The control has no client-side events: " + control.GetType().Name);
            Dictionary<string, string> byKey;
            Dictionary<string, Dictionary<string, string>> byEvent = handlers.GetOrCreateValue(control);
            if(!byEvent.TryGetValue(eventName, out byKey)) byEvent[eventName] = byKey = new Dictionary<string, string>();
            byKey[handlerKey] = handlerScript;
            events[eventName] = byKey.Count == 1 ? handlerScript
                : "function(s, e) {\r\n" + string.Concat(byKey.Values.Select(h => "  (" + h + ")(s, e);\r\n")) + "}";
        }
        /// <summary>The handler that the control's event has now (all keys joined).</summary>
        public static string GetClientHandler(Control control, string eventName) {
            NamedClientSideEvents events = GetClientSideEvents(control);
            return events != null ? events[eventName] : null;
        }
        static NamedClientSideEvents GetClientSideEvents(Control control) {
            System.Reflection.PropertyInfo property = control.GetType().GetProperty("ClientSideEvents");
            return property != null ? property.GetValue(control, null) as NamedClientSideEvents : null;
        }
    }
    public static class JSExtensions {
        public static string ToJSBoolean(this bool value) { return value ? "true" : "false"; }
    }
}

namespace DevExpress.ExpressApp.Web.Templates {
    public static class BaseXafPage {
        static BaseXafPage() { CurrentTheme = "XafTheme"; }
        public static string CurrentTheme { get; set; }
    }
    /// <summary>The edit template of a grid column: its property editor makes the cell's editor.</summary>
    public class EditModeDataItemTemplate : ITemplate {
        public EditModeDataItemTemplate(PropertyEditor propertyEditor) { PropertyEditor = propertyEditor; }
        public PropertyEditor PropertyEditor { get; private set; }
        public void InstantiateIn(Control container) {
            if(PropertyEditor.Control == null) PropertyEditor.CreateControl();
            Control control = PropertyEditor.Control as Control;
            if(control != null) container.Controls.Add(control);
        }
    }
}

namespace DevExpress.ExpressApp.Web.Templates.ActionContainers {
    /// <summary>Names the web action containers' namespace, which the web fragments import.</summary>
    public static class ActionContainersNamespace { }
}

namespace DevExpress.ExpressApp.Web.Editors {
    public class PrepareErrorCellEventArgs : EventArgs {
        public bool Handled { get; set; }
    }
    /// <summary>A property editor of the web platform: edit mode, its error text and icon, and the error cell it prepares.</summary>
    public class WebPropertyEditor : PropertyEditor {
        public WebPropertyEditor(IMemberInfo memberInfo) : base(memberInfo) { ViewEditMode = ViewEditMode.Edit; }
        public ViewEditMode ViewEditMode { get; set; }
        public string ErrorMessage { get; set; }
        public ImageInfo ErrorIcon { get; set; }
        public event EventHandler<PrepareErrorCellEventArgs> PrepareErrorCell;
        /// <summary>Raises PrepareErrorCell; false when a handler drew the cell itself.</summary>
        public bool OnPrepareErrorCell() {
            PrepareErrorCellEventArgs args = new PrepareErrorCellEventArgs();
            if(PrepareErrorCell != null) PrepareErrorCell(this, args);
            return !args.Handled;
        }
        /// <summary>The css classes that mark the editor's state: an error, a warning or information.</summary>
        public static string GetValidationCssClasses(PropertyEditor propertyEditor) {
            WebPropertyEditor editor = propertyEditor as WebPropertyEditor;
            if(editor == null || string.IsNullOrEmpty(editor.ErrorMessage)) return "";
            string imageName = editor.ErrorIcon != null ? editor.ErrorIcon.ImageName : null;
            return "ValidationError" + (string.IsNullOrEmpty(imageName) ? "" : " " + imageName);
        }
    }
}

namespace DevExpress.ExpressApp.Web.Editors.ASPx {
    using DevExpress.ExpressApp.Web.Editors;
    /// <summary>Values that the editor keeps for the client between requests, by name.</summary>
    public class EditorClientInfo {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public bool TryGet(string key, ref object value) {
            object found;
            if(!values.TryGetValue(key, out found)) return false;
            value = found;
            return true;
        }
        public void Set(string key, object value) { values[key] = value; }
        public void Clear() { values.Clear(); }
    }
    /// <summary>A web property editor whose control is an ASPx editor (here a text editor).</summary>
    public class ASPxPropertyEditor : WebPropertyEditor {
        readonly EditorClientInfo editorClientInfo = new EditorClientInfo();
        public ASPxPropertyEditor(IMemberInfo memberInfo) : base(memberInfo) { }
        public EditorClientInfo EditorClientInfo { get { return editorClientInfo; } }
        public WebControl Editor { get { return Control as WebControl; } }
        protected override object CreateControlCore() {
            ASPxEdit edit = new ASPxEdit();
            edit.ID = PropertyName;
            edit.Value = PropertyValue;
            return edit;
        }
    }
    public class ASPxFindEdit {
        public ASPxEdit Editor { get; set; }
    }
    public class ASPxDropDownEdit {
        public ASPxEdit DropDown { get; set; }
    }
    /// <summary>Edits a reference: a find edit (typed text) when the lookup's list is large, else a drop-down.</summary>
    public class ASPxLookupPropertyEditor : ASPxPropertyEditor {
        readonly ASPxFindEdit findEdit = new ASPxFindEdit();
        readonly ASPxDropDownEdit dropDownEdit = new ASPxDropDownEdit();
        public ASPxLookupPropertyEditor(IMemberInfo memberInfo) : base(memberInfo) { }
        /// <summary>Whether the find edit is used instead of the drop-down.</summary>
        public bool UseFindEditMode { get; set; }
        public bool UseFindEdit() { return UseFindEditMode; }
        public ASPxFindEdit FindEdit { get { return findEdit; } }
        public ASPxDropDownEdit DropDownEdit { get { return dropDownEdit; } }
        protected override object CreateControlCore() {
            findEdit.Editor = new ASPxEdit { ID = PropertyName + "_Find" };
            dropDownEdit.DropDown = new ASPxEdit { ID = PropertyName + "_DropDown" };
            return UseFindEdit() ? findEdit.Editor : dropDownEdit.DropDown;
        }
    }
    /// <summary>Knows which grid columns may not be edited in batch mode.</summary>
    public class ASPxGridBatchModeHelper {
        readonly List<string> readOnlyColumns = new List<string>();
        public IList<string> ReadOnlyColumns { get { return readOnlyColumns; } }
    }
    /// <summary>The command column that the framework adds to its grids.</summary>
    public class XafGridViewCommandColumn : GridViewCommandColumn { }
    /// <summary>Lists a view's objects in an ASPx grid view: a data column per visible member and a command column.</summary>
    public class ASPxGridListEditor : ListEditor {
        public ASPxGridListEditor(ListView view) : base(view) { BatchEditModeHelper = new ASPxGridBatchModeHelper(); }
        public bool IsBatchMode { get; set; }
        public ASPxGridBatchModeHelper BatchEditModeHelper { get; private set; }
        public ASPxGridView Grid { get { return (ASPxGridView)(Control ?? CreateControls()); } }
        protected override object CreateControlsCore() {
            ASPxGridView result = new ASPxGridView();
            result.Columns.Add(new XafGridViewCommandColumn());
            foreach(IMemberInfo member in View.ObjectTypeInfo.Members.Where(m => m.IsVisible)) {
                GridViewDataColumn column = new GridViewDataColumn(member.Name);
                if(!IsBatchMode) column.EditItemTemplate = new Templates.EditModeDataItemTemplate(new ASPxPropertyEditor(member));
                if(member.IsReadOnly) BatchEditModeHelper.ReadOnlyColumns.Add(member.Name);
                result.Columns.Add(column);
            }
            return result;
        }
    }
}
