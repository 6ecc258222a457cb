// Stand-in for the outside framework's members and types that the mobile fragment 054 uses (added beside the core stand-in): type look-up by name, the data an action and the client scripts of an item keep, the popup-window action and view shortcuts.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.DC;

namespace DevExpress.Persistent.Base {
    public static class ReflectionHelper {
        /// <summary>The type of that full name: a registered business type first, else one of the loaded assemblies'; null when none.</summary>
        public static Type GetType(string typeName) {
            if(string.IsNullOrEmpty(typeName)) return null;
            ITypeInfo typeInfo = DevExpress.ExpressApp.XafTypesInfo.Instance.FindTypeInfo(typeName);
            if(typeInfo != null && typeInfo.Type != null) return typeInfo.Type;
            Type type = Type.GetType(typeName, false);
            if(type != null) return type;
            return AppDomain.CurrentDomain.GetAssemblies().Select(a => a.GetType(typeName, false)).FirstOrDefault(t => t != null);
        }
        /// <summary>A new object of the type made by its constructor that fits the arguments.</summary>
        public static object CreateObject(Type type, params object[] args) { return Activator.CreateInstance(type, args); }
    }
}

namespace DevExpress.ExpressApp.Actions {
    public partial class ActionBase {
        /// <summary>Whatever the action's owner keeps with it.</summary>
        public object Data { get; set; }
    }
    /// <summary>A property bag for the client scripts of an item, kept apart from the item's own data.</summary>
    public interface ISupportClientScripts {
        object Data { get; }
    }
    public partial class ChoiceActionItem : ISupportClientScripts {
        readonly Dictionary<string, object> clientScriptsData = new Dictionary<string, object>();
        object ISupportClientScripts.Data { get { return clientScriptsData; } }
    }
    /// <summary>What a popup action shows: the view (and its window's context and dialog controller) that the handlers of CustomizePopupWindowParams give.</summary>
    public class CustomizePopupWindowParamsEventArgs : EventArgs {
        public CustomizePopupWindowParamsEventArgs(XafApplication application, PopupWindowShowAction action) {
            Application = application;
            Action = action;
            Context = TemplateContext.PopupWindow;
            DialogController = new SystemModule.DialogController();
        }
        public XafApplication Application { get; private set; }
        public PopupWindowShowAction Action { get; private set; }
        public View View { get; set; }
        public TemplateContext Context { get; set; }
        public SystemModule.DialogController DialogController { get; set; }
    }
    public delegate void CustomizePopupWindowParamsEventHandler(object sender, CustomizePopupWindowParamsEventArgs e);
    /// <summary>An action that shows a view in a popup window; the view comes from the CustomizePopupWindowParams handlers.</summary>
    public partial class PopupWindowShowAction : ActionBase {
        public PopupWindowShowAction(Controller owner, string id, string category) : base(owner, id, category) {
            Data = new Dictionary<string, object>();
        }
        public event CustomizePopupWindowParamsEventHandler CustomizePopupWindowParams;
        public CustomizePopupWindowParamsEventArgs GetPopupWindowParams() {
            var args = new CustomizePopupWindowParamsEventArgs(Controller != null ? Controller.Application : null, this);
            if(CustomizePopupWindowParams != null) CustomizePopupWindowParams(this, args);
            return args;
        }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>Names a view (and the object it shows) as key-value pairs; as text "ViewID=...;ObjectKey=...".</summary>
    public class ViewShortcut : Dictionary<string, string> {
        public const string ViewIdKey = "ViewID";
        public const string ObjectKeyKey = "ObjectKey";
        public const string ObjectClassNameKey = "ObjectClassName";
        public ViewShortcut() { }
        public ViewShortcut(string viewId, string objectKey) {
            ViewId = viewId;
            ObjectKey = objectKey;
        }
        public new string this[string key] {
            get { string value; return TryGetValue(key, out value) ? value : null; }
            set { base[key] = value; }
        }
        public string ViewId { get { return this[ViewIdKey]; } set { this[ViewIdKey] = value; } }
        public string ObjectKey { get { return this[ObjectKeyKey]; } set { this[ObjectKeyKey] = value; } }
        public string ObjectClassName { get { return this[ObjectClassNameKey]; } set { this[ObjectClassNameKey] = value; } }
        public override string ToString() {
            return string.Join(";", this.Where(p => !string.IsNullOrEmpty(p.Value)).Select(p => p.Key + "=" + p.Value));
        }
        /// <summary>Reads the text form back.</summary>
        public static ViewShortcut FromString(string text) {
            var result = new ViewShortcut();
            foreach(string part in (text ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries)) {
                int i = part.IndexOf('=');
                if(i > 0) result[part.Substring(0, i)] = part.Substring(i + 1);
            }
            return result;
        }
        public static implicit operator string(ViewShortcut shortcut) { return shortcut == null ? null : shortcut.ToString(); }
    }
}
