// Stand-in for the outside framework's system controllers that the mobile fragment 054 derives from: logon, navigation, records navigation, view settings, object methods, window template, dialog and link/unlink (plain host behaviour).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp {
    public abstract partial class View {
        /// <summary>The view's main control (a list view's: its editor's control).</summary>
        public virtual object Control { get { return null; } }
    }
    public partial class ListView {
        public override object Control { get { return Editor != null ? Editor.Control : null; } }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    public interface IShowViewParametersCustomizer {
        void CustomizeShowViewParameters(SingleChoiceActionExecuteEventArgs args);
    }
    /// <summary>Shows the view that a navigation item names: one group item per navigation group, one item per business class in the Default group.</summary>
    public class ShowNavigationItemController : WindowController, IShowViewParametersCustomizer {
        public ShowNavigationItemController() {
            TargetWindowType = WindowType.Main;
            ShowNavigationItemAction = new SingleChoiceAction(this, "ShowNavigationItem", "ViewsNavigation");
            ShowNavigationItemAction.Execute += (s, e) => {
                CustomizeShowViewParameters(e);
                if(e.ShowViewParameters.CreatedView != null) Application.ShowViewStrategy.ShowView(e.ShowViewParameters, new ShowViewSource(Frame, ShowNavigationItemAction));
            };
        }
        public SingleChoiceAction ShowNavigationItemAction { get; private set; }
        /// <summary>
        /// This stub builds the items from classes marked with NavigationItemAttribute and puts
        /// them all in the Default group. XAF builds them from the application model's navigation
        /// items.
        /// </summary>
        protected override void OnActivated() {
            base.OnActivated();
            ShowNavigationItemAction.Items.Clear();
            var group = new ChoiceActionItem(DevExpress.Persistent.Base.NavigationItemAttribute.DefaultGroupName, DevExpress.Persistent.Base.NavigationItemAttribute.DefaultGroupName, null);
            ShowNavigationItemAction.Items.Add(group);
            foreach(ITypeInfo typeInfo in XafTypesInfo.Instance.PersistentTypes.Where(t => t.IsVisible && t.Type != null && t.Type.IsDefined(typeof(DevExpress.Persistent.Base.NavigationItemAttribute), true))) {
                var shortcut = new ViewShortcut(typeInfo.Name + "_ListView", null);
                group.Items.Add(new ChoiceActionItem(shortcut.ViewId, typeInfo.Name, shortcut));
            }
        }
        /// <summary>A list view for a list-view shortcut; a detail view of the object for one with an object key.</summary>
        public void CustomizeShowViewParameters(SingleChoiceActionExecuteEventArgs args) {
            var shortcut = args.SelectedChoiceActionItem != null ? args.SelectedChoiceActionItem.Data as ViewShortcut : null;
            if(shortcut == null || string.IsNullOrEmpty(shortcut.ViewId)) return;
            // The type name is the view id up to its last underscore. For example,
            // "Contact_ListView" gives "Contact", and an id with no underscore past position 0 is
            // used whole. XAF looks the view up in the model instead.
            string typeName = shortcut.ViewId.Substring(0, shortcut.ViewId.LastIndexOf('_') > 0 ? shortcut.ViewId.LastIndexOf('_') : shortcut.ViewId.Length);
            ITypeInfo typeInfo = XafTypesInfo.Instance.PersistentTypes.FirstOrDefault(t => t.Name == typeName);
            if(typeInfo == null) return;
            IObjectSpace objectSpace = Application.CreateObjectSpace(typeInfo.Type);
            if(!string.IsNullOrEmpty(shortcut.ObjectKey)) {
                object obj = objectSpace.GetObjectByKey(typeInfo.Type, objectSpace.GetObjectKey(typeInfo.Type, shortcut.ObjectKey));
                if(obj != null) args.ShowViewParameters.CreatedView = Application.CreateDetailView(objectSpace, obj);
            }
            else args.ShowViewParameters.CreatedView = Application.CreateListView(objectSpace, typeInfo.Type);
        }
    }
    /// <summary>Moves a detail view to the previous or next object of its list.</summary>
    public class RecordsNavigationController : ViewController<DetailView> {
        public RecordsNavigationController() {
            // Neither action has an Execute handler in this stub, so they do nothing. XAF moves
            // the detail view to the previous or next object.
            PreviousObjectAction = new SimpleAction(this, "PreviousObject", "RecordsNavigation");
            NextObjectAction = new SimpleAction(this, "NextObject", "RecordsNavigation");
        }
        public SimpleAction PreviousObjectAction { get; private set; }
        public SimpleAction NextObjectAction { get; private set; }
    }
    /// <summary>Drops the user's changes of the view's settings.</summary>
    public class ResetViewSettingsController : ViewController {
        public ResetViewSettingsController() {
            // The action has no Execute handler in this stub, so nothing is reset. XAF drops the
            // user's changes to the view's model.
            ResetViewSettingsAction = new SimpleAction(this, "ResetViewSettings", "View");
        }
        public SimpleAction ResetViewSettingsAction { get; private set; }
    }
    /// <summary>Marks a method of a business class as an action of the objects' views.</summary>
    [AttributeUsage(AttributeTargets.Method)]
    public sealed class ActionAttribute : Attribute {
        public string Caption { get; set; }
        public string ConfirmationMessage { get; set; }
    }
    /// <summary>One action per [Action] method of the view's objects; executing it calls the method on each selected object.</summary>
    public class ObjectMethodActionsViewController : ViewController {
        readonly List<SimpleAction> methodActions = new List<SimpleAction>();
        protected override void OnActivated() {
            base.OnActivated();
            var objectView = View as ObjectView;
            if(objectView == null || objectView.ObjectTypeInfo == null || objectView.ObjectTypeInfo.Type == null) return;
            // This stub only turns parameterless methods into actions. XAF also takes methods with
            // one parameter and asks for that parameter in a popup.
            foreach(MethodInfo method in objectView.ObjectTypeInfo.Type.GetMethods().Where(m => m.IsDefined(typeof(ActionAttribute), true) && m.GetParameters().Length == 0)) {
                var action = new SimpleAction(this, objectView.ObjectTypeInfo.Name + "." + method.Name, "RecordEdit");
                var attribute = (ActionAttribute)method.GetCustomAttributes(typeof(ActionAttribute), true)[0];
                action.Caption = attribute.Caption ?? method.Name;
                action.ConfirmationMessage = attribute.ConfirmationMessage;
                MethodInfo target = method;
                action.Execute += (s, e) => {
                    foreach(object obj in SelectedObjects()) target.Invoke(obj, null);
                    if(NeedCommitChanges()) View.ObjectSpace.CommitChanges();
                };
                methodActions.Add(action);
            }
        }
        IEnumerable SelectedObjects() {
            var listView = View as ListView;
            if(listView != null) return listView.SelectedObjects;
            return View.CurrentObject != null ? new[] { View.CurrentObject } : new object[0];
        }
        /// <summary>A root list view commits what the method changed.</summary>
        protected virtual bool NeedCommitChanges() { return View is ListView && View.IsRoot; }
    }
    /// <summary>A caption split into the part that names the view and the part that names the application.</summary>
    public class SplitString {
        public string FirstPart { get; set; }
        public string SecondPart { get; set; }
        public string Separator { get; set; } = " - ";
        public string Text { get { return string.IsNullOrEmpty(SecondPart) ? FirstPart : string.IsNullOrEmpty(FirstPart) ? SecondPart : FirstPart + Separator + SecondPart; } }
        public override string ToString() { return Text; }
    }
    /// <summary>Keeps the window template's caption in step with the view.</summary>
    public class WindowTemplateController : WindowController {
        protected override void OnActivated() {
            base.OnActivated();
            Window.ViewChanged += Window_Changed;
            Window.TemplateChanged += Window_Changed;
            UpdateWindowCaption();
        }
        protected override void OnDeactivated() {
            Window.ViewChanged -= Window_Changed;
            Window.TemplateChanged -= Window_Changed;
            base.OnDeactivated();
        }
        void Window_Changed(object sender, EventArgs e) { UpdateWindowCaption(); }
        public void UpdateWindowCaption() {
            var template = Window.Template as Templates.IWindowTemplate;
            if(template != null) template.SetCaption(GetWindowCaption(Application.ApplicationName).Text);
        }
        /// <summary>The view's caption, then the application's name.</summary>
        protected virtual SplitString GetWindowCaption(string formText) {
            return new SplitString { FirstPart = Window.View != null ? Window.View.Caption : null, SecondPart = formText };
        }
    }
    /// <summary>Accept and Cancel for a popup window; Accept commits when SaveOnAccept.</summary>
    public partial class DialogController {
        public DialogController() {
            AcceptAction = CreateAcceptAction();
            CancelAction = new SimpleAction(this, "DialogCancel", "PopupActions") { Caption = "Cancel" };
            SaveOnAccept = true;
            AcceptAction.Execute += (s, e) => {
                if(SaveOnAccept && Window != null && Window.View != null && Window.View.ObjectSpace != null) Window.View.ObjectSpace.CommitChanges();
                if(Window != null) Window.Close();
            };
            CancelAction.Execute += (s, e) => { if(Window != null) Window.Close(); };
        }
        public SimpleAction AcceptAction { get; private set; }
        public SimpleAction CancelAction { get; private set; }
        public bool SaveOnAccept { get; set; }
        /// <summary>Further controllers the dialog window gets.</summary>
        public List<Controller> Controllers { get; } = new List<Controller>();
    }
    public partial class LinkUnlinkController {
        public LinkUnlinkController() {
            LinkAction = new PopupWindowShowAction(this, "Link", "Link");
            // Unlink has no Execute handler in this stub, and accepting the Link popup adds
            // nothing to the master's collection. XAF links and unlinks the chosen objects.
            UnlinkAction = new SimpleAction(this, "Unlink", "Link");
            LinkAction.CustomizePopupWindowParams += (s, e) => { e.View = CreateLinkViewCore(); };
        }
        public PopupWindowShowAction LinkAction { get; private set; }
        public SimpleAction UnlinkAction { get; private set; }
        public bool AutoCommit { get; set; }
        public LookupEditorHelper LookUpEditorHelper { get; set; }
        public object MasterObject { get { return View != null && View.CollectionSource is PropertyCollectionSource ? ((PropertyCollectionSource)View.CollectionSource).MasterObject : null; } }
        public Type MasterObjectType { get { return View != null && View.CollectionSource is PropertyCollectionSource ? ((PropertyCollectionSource)View.CollectionSource).MasterObjectType : null; } }
        /// <summary>The list of objects of the view's type to choose from.</summary>
        protected virtual ListView CreateLinkViewCore() {
            IObjectSpace objectSpace = Application.CreateObjectSpace(View.ObjectTypeInfo.Type);
            return Application.CreateListView(null, new CollectionSource(objectSpace, View.ObjectTypeInfo.Type), true);
        }
        protected void SetLookupMode(LookupEditPropertyCollectionSource collectionSource) {
            if(collectionSource != null) collectionSource.IsLookupMode = true;
        }
    }
    /// <summary>What the about view shows.</summary>
    public class AboutInfo {
        static readonly AboutInfo instance = new AboutInfo();
        public static AboutInfo Instance { get { return instance; } }
        public string AboutInfoString { get; private set; }
        public string LogoImageName { get; private set; }
        /// <summary>The application's title, version and company from its model.</summary>
        public void Init(XafApplication application) {
            IModelApplication model = application.Model;
            AboutInfoString = model == null ? application.ApplicationName : string.Join(Environment.NewLine, new[] { model.Title, model.Company, model.Copyright }.Where(t => !string.IsNullOrEmpty(t)));
            LogoImageName = model != null ? model.Logo : null;
        }
    }
}

namespace DevExpress.Persistent.Base {
    public class CustomGetValueEventArgs : HandledEventArgs {
        public CustomGetValueEventArgs(object obj, string memberPath) { Object = obj; MemberPath = memberPath; }
        public object Object { get; private set; }
        public string MemberPath { get; private set; }
        public object Value { get; set; }
    }
    /// <summary>Formats "{Member}" patterns of an object: string.Format(formatter, pattern, obj) puts each member's value in place.</summary>
    public class ObjectFormatter : IFormatProvider, ICustomFormatter {
        public object GetFormat(Type formatType) { return formatType == typeof(ICustomFormatter) ? this : null; }
        public string Format(string format, object arg, IFormatProvider formatProvider) {
            if(string.IsNullOrEmpty(format)) return Convert.ToString(arg);
            var result = new System.Text.StringBuilder();
            int i = 0;
            while(i < format.Length) {
                int open = format.IndexOf('{', i);
                if(open < 0) { result.Append(format.Substring(i)); break; }
                int close = format.IndexOf('}', open);
                if(close < 0) { result.Append(format.Substring(i)); break; }
                result.Append(format.Substring(i, open - i));
                string memberPath = format.Substring(open + 1, close - open - 1);
                var args = new CustomGetValueEventArgs(arg, memberPath);
                OnCustomGetValue(args);
                result.Append(Convert.ToString(args.Handled ? args.Value : GetMemberValue(arg, memberPath)));
                i = close + 1;
            }
            return result.ToString();
        }
        static object GetMemberValue(object obj, string memberPath) {
            foreach(string name in memberPath.Split('.')) {
                if(obj == null) return null;
                PropertyInfo property = obj.GetType().GetProperty(name);
                obj = property != null ? property.GetValue(obj, null) : null;
            }
            return obj;
        }
        protected virtual void OnCustomGetValue(CustomGetValueEventArgs e) { }
    }
}

namespace DevExpress.ExpressApp.Security {
    /// <summary>Accepts the logon window: the application logs on with the window's logon parameters.</summary>
    public class LogonController : WindowController {
        public LogonController() {
            AcceptAction = new SimpleAction(this, "Logon", "PopupActions") { Caption = "Log On" };
            CancelAction = new SimpleAction(this, "Cancel", "PopupActions") { Caption = "Cancel" };
            AcceptAction.Execute += (s, e) => Application.Logon();
        }
        public SimpleAction AcceptAction { get; private set; }
        public SimpleAction CancelAction { get; private set; }
    }
}

namespace DevExpress.Persistent.Base {
    public enum DataSourcePropertyIsNullMode { SelectNothing, SelectAll, CustomCriteria }
}

namespace DevExpress.ExpressApp {
    /// <summary>A collection source of the objects that may be linked to a master's collection.</summary>
    public class LookupEditPropertyCollectionSource : CollectionSourceBase {
        public LookupEditPropertyCollectionSource(IObjectSpace objectSpace, Type objectType) : base(objectSpace, objectType) { }
        public bool IsLookupMode { get; set; }
        public object MasterObject { get; set; }
        /// <summary>What the lookup offers while the data-source property is null.</summary>
        public Persistent.Base.DataSourcePropertyIsNullMode DataSourcePropertyIsNullMode { get; set; }
        public string DataSourcePropertyIsNullCriteria { get; set; }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>Criteria text of a type parsed with the current object's values ("@This.Member") in place.</summary>
    public partial class CriteriaWrapper {
        public CriteriaWrapper(Type objectType, string criteria, object contextObject) {
            ObjectType = objectType;
            string text = criteria ?? "";
            if(contextObject != null) {
                foreach(System.Reflection.PropertyInfo property in contextObject.GetType().GetProperties()) {
                    string token = "@This." + property.Name;
                    if(text.Contains(token)) {
                        object value = property.GetValue(contextObject, null);
                        text = text.Replace(token, value == null ? "null" : value is string ? "'" + ((string)value).Replace("'", "''") + "'" : Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture));
                    }
                }
            }
            CriteriaOperator = string.IsNullOrEmpty(text) ? null : DevExpress.Data.Filtering.CriteriaOperator.Parse(text);
        }
        public Type ObjectType { get; private set; }
        public DevExpress.Data.Filtering.CriteriaOperator CriteriaOperator { get; private set; }
    }
}
