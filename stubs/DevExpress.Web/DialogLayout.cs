// Stand-in for the web controls' dialog layout framework (the view-model base, the layout-builder contracts, the dialog control, its
// layout manager and control provider) that fragment 004's scheduler dialogs and fragment 053's Bootstrap dialogs are built on
// (written from those callers; the view-model base came here from 004's stand-in so that one declaration serves both).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Linq;
using System.Linq.Expressions;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.XtraScheduler {
    /// <summary>Adds one choice (its text and value) to a dialog field's list.</summary>
    public delegate void AddDataItemMethod<T>(string text, T value);
}

namespace DevExpress.Web {
    using DevExpress.XtraScheduler;
    /// <summary>What a dialog's layout settings know of its view model.</summary>
    public interface IDialogViewModelBase { }
    /// <summary>A dialog's view model: a title, and per field the choices offered and the conditions that show it.</summary>
    public abstract class DialogViewModelBase : IDialogViewModelBase {
        readonly Dictionary<string, List<KeyValuePair<string, object>>> dataItems = new Dictionary<string, List<KeyValuePair<string, object>>>();
        readonly Dictionary<string, KeyValuePair<string, object>> visibilityConditions = new Dictionary<string, KeyValuePair<string, object>>();
        readonly Dictionary<string, DialogViewModelBase> nestedViewModels = new Dictionary<string, DialogViewModelBase>();
        public string DialogTitle { get; set; }
        /// <summary>The choices of a field (text and value), in the order they were added; empty when it has none.</summary>
        public IList<KeyValuePair<string, object>> GetDataItems(string fieldName) {
            List<KeyValuePair<string, object>> items;
            return dataItems.TryGetValue(fieldName, out items) ? items : new List<KeyValuePair<string, object>>();
        }
        /// <summary>Whether the item is shown: an item with a condition is shown while the other field has the given value.</summary>
        public bool IsItemVisible(string itemName) {
            EnsureConditionsCreated();
            KeyValuePair<string, object> condition;
            if(!visibilityConditions.TryGetValue(itemName, out condition)) return true;
            var property = GetType().GetProperty(condition.Key);
            return property != null && Equals(property.GetValue(this, null), condition.Value);
        }
        public virtual void SetDialogElementStateConditions() { }
        bool conditionsCreated;
        /// <summary>The conditions between the dialog's elements (made by SetDialogElementStateConditions).</summary>
        public List<Internal.LayoutBuilder.DialogElementCondition> ConditionCollection { get; } = new List<Internal.LayoutBuilder.DialogElementCondition>();
        /// <summary>Makes the conditions once.</summary>
        public void EnsureConditionsCreated() {
            if(conditionsCreated) return;
            conditionsCreated = true;
            SetDialogElementStateConditions();
        }
        protected static string MemberName(LambdaExpression expression) {
            Expression body = expression.Body;
            if(body is UnaryExpression) body = ((UnaryExpression)body).Operand;
            var member = body as MemberExpression;
            if(member == null) throw new ArgumentException("The expression must name a member of the view model.");
            return member.Member.Name;
        }
        protected void SetDataItems<TValue>(string fieldName, Action<AddDataItemMethod<TValue>> fill) {
            var items = new List<KeyValuePair<string, object>>();
            fill((text, value) => items.Add(new KeyValuePair<string, object>(text, value)));
            dataItems[fieldName] = items;
        }
        readonly Dictionary<string, Action<System.Web.UI.Control>> controlPreparers = new Dictionary<string, Action<System.Web.UI.Control>>();
        protected void SetControlPreparer(string fieldName, Action<System.Web.UI.Control> prepare) { controlPreparers[fieldName] = prepare; }
        readonly List<Action<System.Web.UI.Control>> typePreparers = new List<Action<System.Web.UI.Control>>();
        /// <summary>Asks that every control of the type made for the dialog (an editor, a button) be set up by the action.</summary>
        protected void PrepareControl<TControl>(Action<TControl> prepare) where TControl : System.Web.UI.Control {
            typePreparers.Add(control => { TControl typed = control as TControl; if(typed != null) prepare(typed); });
        }
        /// <summary>Lets the view model set up the control made for a field (when it asked to, by the field or by the control's type).</summary>
        public void PrepareControl(string fieldName, System.Web.UI.Control control) {
            if(control == null) return;
            foreach(Action<System.Web.UI.Control> prepareByType in typePreparers) prepareByType(control);
            Action<System.Web.UI.Control> prepare;
            if(fieldName != null && controlPreparers.TryGetValue(fieldName, out prepare)) prepare(control);
        }
        protected void SetVisibilityCondition(string itemName, string fieldName, object value) {
            visibilityConditions[itemName] = new KeyValuePair<string, object>(fieldName, value);
            ConditionCollection.RemoveAll(condition => condition.DependentElementName == itemName);
            ConditionCollection.Add(new Internal.LayoutBuilder.DialogElementCondition(itemName, fieldName, value));
        }
        protected TNested GetNestedViewModel<TNested>(string name) where TNested : DialogViewModelBase, new() {
            DialogViewModelBase result;
            if(!nestedViewModels.TryGetValue(name, out result)) nestedViewModels[name] = result = new TNested();
            return (TNested)result;
        }
    }
    /// <summary>The typed view model: fields are named by expressions on T.</summary>
    public abstract class DialogViewModelBase<T> : DialogViewModelBase where T : DialogViewModelBase {
        protected void SetDataItemsFor<TValue>(Expression<Func<T, TValue>> field, Action<AddDataItemMethod<TValue>> fill) {
            SetDataItems(MemberName(field), fill);
        }
        /// <summary>Asks that the editor made for the field (of the given kind) be set up by the action.</summary>
        protected void PrepareControlFor<TValue, TControl>(Expression<Func<T, TValue>> field, Action<TControl> prepare) where TControl : System.Web.UI.Control {
            SetControlPreparer(MemberName(field), control => { TControl typed = control as TControl; if(typed != null) prepare(typed); });
        }
        protected void SetItemVisibilityCondition<TItem, TValue>(Expression<Func<T, TItem>> item, Expression<Func<T, TValue>> field, TValue value) {
            SetVisibilityCondition(MemberName(item), MemberName(field), value);
        }
        /// <summary>The nested view model behind a property, made once on first use.</summary>
        protected TNested GetNestedViewModel<TNested>(Expression<Func<TNested>> property) where TNested : DialogViewModelBase, new() {
            return GetNestedViewModel<TNested>(MemberName(property));
        }
    }
}


namespace DevExpress.Web.Internal.LayoutBuilder {
    /// <summary>An element of a dialog's layout: the columns it spans and its decoration.</summary>
    public partial interface IDialogLayoutElement {
        ILayoutItemColSpanInfo ColSpan { get; }
        IDialogLayoutElementDecoration Decoration { get; }
    }
    /// <summary>How an element is decorated in its parent container.</summary>
    public interface IDialogLayoutElementDecoration {
        string ParentContainerStyleCssClass { get; set; }
    }
    /// <summary>An element found by name (a field's member name, a group's name).</summary>
    public interface IDialogNamedLayoutElement : IDialogLayoutElement {
        string ElementName { get; set; }
    }
    public interface IDialogFieldBase : IDialogNamedLayoutElement {
        int SingleColumnOrder { get; set; }
    }
    /// <summary>A field bound to a view-model member; it may hold nested fields.</summary>
    public interface IDialogField : IDialogFieldBase {
        IDialogCollection<IDialogNestedField> GetNestedFields();
    }
    public interface IDialogNestedField : IDialogNamedLayoutElement { }
    /// <summary>A field that offers one value of its member.</summary>
    public interface IDialogOptionField : IDialogFieldBase { }
    public interface IDialogButton : IDialogNamedLayoutElement {
        void ApplySettings(ASPxButton button);
    }
    public interface IDialogButtonGroup : IDialogNamedLayoutElement {
        IDialogCollection<IDialogButton> GetButtons();
    }
    public interface IDialogFieldGroupBase : IDialogNamedLayoutElement, IDialogElementContainer {
        bool IsAdaptive { get; set; }
        int SingleColumnOrder { get; set; }
    }
    public interface IDialogFieldGroup : IDialogFieldGroupBase { }
    public interface IDialogTabbedFieldGroup : IDialogFieldGroupBase { }
    /// <summary>A place where the host's own control is made, inside the layout item given.</summary>
    public interface IDialogWebControlContainerBase : IDialogFieldBase {
        ASPxWebControl CreateControl(ILayoutItem item);
    }
    public interface IDialogWebControlContainer : IDialogWebControlContainerBase { }
    /// <summary>A nested layout: the settings of the part of the view model of the given type.</summary>
    public interface IDialogLayout : IDialogNamedLayoutElement {
        IDialogLayoutSettings GetLayoutSettings(Type type);
    }
    /// <summary>Makes the container of a dialog's (or nested layout's) elements.</summary>
    public interface IDialogElementContainerBuilder {
        IDialogElementContainer CreateDialogElementContainer();
    }
    /// <summary>The settings a dialog is built from: its view model, a check, and the conditions between its elements.</summary>
    public interface IDialogLayoutSettings {
        IDialogViewModelBase ViewModel { get; }
        void Validate();
        List<DialogElementCondition> GetDependencies();
    }
    /// <summary>A condition between elements: the dependent element is enabled or shown while the source field has one of the values.</summary>
    public class DialogElementCondition {
        public DialogElementCondition(string dependentElementName, string sourceFieldName, params object[] values) {
            DependentElementName = dependentElementName;
            SourceFieldName = sourceFieldName;
            Values = values ?? new object[0];
        }
        public string DependentElementName { get; private set; }
        public string SourceFieldName { get; private set; }
        public object[] Values { get; private set; }
        /// <summary>True when the source field's value is one of the condition's values.</summary>
        public bool IsSatisfied(object sourceValue) { return Values.Any(v => Equals(v, sourceValue) || Equals(Convert.ToString(v), Convert.ToString(sourceValue))); }
    }
    /// <summary>The collections of a dialog's layout can take the elements of another.</summary>
    public partial interface IDialogCollection<T> : DevExpress.Utils.IAssignableCollection { }
    /// <summary>The names the layout builder takes from member expressions.</summary>
    public static class BuilderBase {
        /// <summary>The member path of the expression (e.g. "DailyRecurrence.Periodicity" for m => m.DailyRecurrence.Periodicity).</summary>
        public static string GetFieldName(LambdaExpression expression) {
            Expression body = expression.Body;
            if(body is UnaryExpression) body = ((UnaryExpression)body).Operand;
            List<string> parts = new List<string>();
            for(MemberExpression member = body as MemberExpression; member != null; member = member.Expression as MemberExpression) parts.Insert(0, member.Member.Name);
            if(parts.Count == 0) throw new ArgumentException("The expression must name a member.");
            return string.Join(".", parts);
        }
        /// <summary>The name of the member the expression ends with.</summary>
        public static string GetName(LambdaExpression expression) { return GetFieldName(expression).Split('.').Last(); }
    }
    /// <summary>The callback panel around a dialog: it renders its content for a callback.</summary>
    public interface IDialogCallbackPanel {
        string GetCallbackResultHtml();
    }
    /// <summary>The form layout that holds a dialog's items.</summary>
    public interface IDialogFormLayout {
        DialogLayoutManager GetDialogLayoutManager();
    }
    /// <summary>A control of the dialog (panel or layout) that content is added to.</summary>
    public interface IDialogInnerControl {
        void AddContent(WebControl control);
        ASPxWebControl Control { get; }
    }
    /// <summary>A dialog: the control the layout's controls are made for.</summary>
    public class DialogControl : WebControl {
        public DialogControl() : base(HtmlTextWriterTag.Div) { }
        public char IdSeparator { get { return '_'; } }
        public char ClientIDSeparator { get { return '_'; } }
    }
    /// <summary>Makes the controls of a dialog's layout: the dialog, content and wrapper controls, and how an editor and item are set up.</summary>
    public interface ILayoutBuilderControlProvider {
        DialogControl GetDialogControl();
        ContentControl CreateContentControl();
        WebControl CreateControlSeparator();
        WebControl CreateControlWrapper();
        void UpdateEditorAfterCreate<TEditor>(TEditor editor) where TEditor : WebControl;
        void SetEditorExternalHelpText(ASPxTextEdit textEdit, string helpText, HelpTextPosition position);
        void UpdateLayoutItem(ILayoutItem item, double wrappersCount);
    }
    /// <summary>The control maker of the layout builder: a requested control type (an editor, a layout item or group) is made as the type
    /// registered for it, then set up by the registered actions. A type with no registration is made as itself.</summary>
    public class LayoutBuilderControlProvider {
        readonly Dictionary<Type, KeyValuePair<Type, Action<object>>> registrations = new Dictionary<Type, KeyValuePair<Type, Action<object>>>();
        bool registered;
        /// <summary>The registrations of a provider (made on first use).</summary>
        protected virtual void RegisterKnownTypes() { }
        protected void RegisterControl<TRequested, TCreated>(params Action<TCreated>[] setups) where TCreated : TRequested, new() {
            registrations[typeof(TRequested)] = new KeyValuePair<Type, Action<object>>(typeof(TCreated), control => {
                foreach(Action<TCreated> setup in setups)
                    if(setup != null) setup((TCreated)control);
            });
        }
        /// <summary>Makes the control for the requested type (its registered type, set up), or null when neither can be made.</summary>
        public TRequested CreateControl<TRequested>() where TRequested : class {
            if(!registered) { registered = true; RegisterKnownTypes(); }
            KeyValuePair<Type, Action<object>> registration;
            if(registrations.TryGetValue(typeof(TRequested), out registration)) {
                object control = Activator.CreateInstance(registration.Key);
                registration.Value(control);
                return (TRequested)control;
            }
            if(typeof(TRequested).IsAbstract || typeof(TRequested).IsInterface) return null;
            return (TRequested)Activator.CreateInstance(typeof(TRequested));
        }
        public virtual DialogControl GetDialogControl() { return null; }
        public virtual ContentControl CreateContentControl() { return new ContentControl(); }
        public virtual WebControl CreateControlSeparator() { return new WebControl(HtmlTextWriterTag.Div); }
        public virtual WebControl CreateControlWrapper() { return new WebControl(HtmlTextWriterTag.Div); }
        public virtual void UpdateEditorAfterCreate<TEditor>(TEditor editor) where TEditor : WebControl { }
        public virtual void SetEditorExternalHelpText(ASPxTextEdit textEdit, string helpText, HelpTextPosition position) { }
        public virtual void UpdateLayoutItem(ILayoutItem item, double wrappersCount) { }
    }
    /// <summary>Keeps a dialog layout's state between requests: which view models were prepared and which fields the user changed
    /// (in the client state the layout control keeps), and hands the changed fields to the client object.</summary>
    public class DialogLayoutManager {
        readonly Func<Hashtable> clientStateGetter;
        readonly Func<string, string> clientPropertyStateGetter;
        readonly Func<NameValueCollection> postDataCollectionGetter;
        readonly HashSet<object> preparedViewModels = new HashSet<object>();
        readonly Dictionary<string, bool> updatedFields = new Dictionary<string, bool>();
        public DialogLayoutManager(Control layoutControl, Func<Hashtable> clientStateGetter, Func<string, string> clientPropertyStateGetter, Func<NameValueCollection> postDataCollectionGetter) {
            LayoutControl = layoutControl;
            this.clientStateGetter = clientStateGetter;
            this.clientPropertyStateGetter = clientPropertyStateGetter;
            this.postDataCollectionGetter = postDataCollectionGetter;
        }
        protected Control LayoutControl { get; private set; }
        /// <summary>True the first time a view model is seen (it is then prepared once).</summary>
        public virtual bool CanPrepareViewModel<TViewModel>(TViewModel viewModel) { return viewModel != null && preparedViewModels.Add(viewModel); }
        public virtual bool IsFieldUpdated(string id) {
            bool value;
            if(updatedFields.TryGetValue(id, out value)) return value;
            string state = clientPropertyStateGetter == null ? null : clientPropertyStateGetter(id);
            return state == "1" || string.Equals(state, "true", StringComparison.OrdinalIgnoreCase);
        }
        public virtual void SetIsFieldUpdated(string id, bool value) { updatedFields[id] = value; }
        /// <summary>The posted value of a field (null when the request did not post it).</summary>
        public string GetPostedValue(string id) {
            NameValueCollection postData = postDataCollectionGetter == null ? null : postDataCollectionGetter();
            return postData == null ? null : postData[id];
        }
        /// <summary>The layout's client state with the changed fields' flags.</summary>
        public Hashtable GetClientObjectState() {
            Hashtable state = (clientStateGetter == null ? null : clientStateGetter()) ?? new Hashtable();
            foreach(KeyValuePair<string, bool> field in updatedFields) state[field.Key] = field.Value ? "1" : "0";
            return state;
        }
        public void InjectClientObjectProperties(IDictionary properties) {
            properties["updatedFields"] = updatedFields.Where(f => f.Value).Select(f => f.Key).ToArray();
        }
    }
}

namespace DevExpress.Web {
    public partial class Collection {
        /// <summary>True when the collection has no items.</summary>
        public bool IsEmpty { get { return Count == 0; } }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The current request's objects: one per key for the request (made on first use); none outside a request.</summary>
    public static class HttpUtils {
        public static bool HasHttpContext { get { return System.Web.HttpContext.Current != null; } }
        public static T GetContextObject<T>(string key) where T : class, new() {
            System.Web.HttpContext context = System.Web.HttpContext.Current;
            if(context == null) return null;
            string itemKey = typeof(T).FullName + ":" + key;
            T value = context.Items[itemKey] as T;
            if(value == null) context.Items[itemKey] = value = new T();
            return value;
        }
    }
}
