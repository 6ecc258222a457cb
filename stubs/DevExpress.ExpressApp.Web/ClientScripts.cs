// Stand-in for the ASP.NET platform's client scripts of actions and action items (what the browser runs instead of a postback) and its list view controller, used by the web dashboards module 012.
using System.Runtime.CompilerServices;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;

namespace DevExpress.ExpressApp.Web {
    public static class ClientScriptsExtensions {
        static readonly ConditionalWeakTable<object, StrongBox<string>> scripts = new ConditionalWeakTable<object, StrongBox<string>>();
        /// <summary>The script the browser runs when the action is clicked; null or empty posts back instead.</summary>
        public static void SetClientScript(this ActionBase action, string script) { Set(action, script); }
        public static void SetClientScript(this ChoiceActionItem item, string script) { Set(item, script); }
        public static string GetClientScript(this ActionBase action) { return Get(action); }
        public static string GetClientScript(this ChoiceActionItem item) { return Get(item); }
        /// <summary>Whether clicking posts back to the server (no client script).</summary>
        public static bool IsPostBackRequired(this ChoiceActionItem item) { return string.IsNullOrEmpty(Get(item)); }
        static void Set(object owner, string script) { scripts.GetValue(owner, o => new StrongBox<string>()).Value = script; }
        static string Get(object owner) {
            StrongBox<string> box;
            return scripts.TryGetValue(owner, out box) ? box.Value : null;
        }
    }
}

namespace DevExpress.ExpressApp.Web.SystemModule {
    /// <summary>The edit action of a list view: opens the current object in an editable detail view.</summary>
    public class ListViewController : ViewController<ListView> {
        public ListViewController() {
            EditAction = new SimpleAction(this, "SwitchToEditMode", "Edit") { Caption = "Edit" };
            EditAction.SelectionDependencyType = SelectionDependencyType.RequireSingleObject;
            EditAction.Execute += (s, e) => {
                if(View == null || View.CurrentObject == null) return;
                DetailView view = Application.CreateDetailView(View.ObjectSpace, View.CurrentObject, false);
                view.ViewEditMode = ViewEditMode.Edit;
                e.ShowViewParameters.CreatedView = view;
            };
        }
        public SimpleAction EditAction { get; private set; }
    }
}
