// Stand-in for the web scheduler's dialog framework that fragment 004's dialogs are built on: a layout of groups, fields (bound to
// view-model members by expressions), buttons and controls; the layout settings that make it; and the dialog control that renders
// the layout with the view model's values.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Linq.Expressions;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>An element of a dialog's layout: its name, the columns it spans, its place in the one-column layout, width and caption.</summary>
    public abstract class DialogLayoutElement {
        public string Name { get; set; }
        public int ColSpan { get; set; } = 1;
        public int SingleColumnOrder { get; set; }
        public Unit Width { get; set; }
        public string Caption { get; set; }
    }
    /// <summary>A field bound to a member path of the view model (e.g. "DailyRecurrence.Periodicity").</summary>
    public class DialogField : DialogLayoutElement {
        public DialogField(string path) { Path = path; Name = path; }
        public string Path { get; private set; }
        /// <summary>For an option field: the value that choosing it gives the member.</summary>
        public object OptionValue { get; set; }
        public bool IsOption { get; set; }
        /// <summary>The member's value in the model (null when a step of the path is null).</summary>
        public object GetValue(object model) {
            object current = model;
            foreach(string part in Path.Split('.')) {
                if(current == null) return null;
                var property = current.GetType().GetProperty(part);
                if(property == null) return null;
                current = property.GetValue(current, null);
            }
            return current;
        }
    }
    public class DialogField<TModel> : DialogField {
        public DialogField(string path) : base(path) { NestedFields = new DialogNestedFieldCollection<TModel>(); }
        public DialogNestedFieldCollection<TModel> NestedFields { get; private set; }
    }
    public class DialogNestedFieldCollection<TModel> : List<DialogField> {
        public DialogField<TModel> CreateNestedField<TValue>(Expression<Func<TModel, TValue>> member) {
            DialogField<TModel> field = new DialogField<TModel>(DialogLayoutElementCollection<TModel>.PathOf(member));
            Add(field);
            return field;
        }
    }
    public class DialogButton : DialogLayoutElement {
        public DialogButton(string name, string text) { Name = name; Text = text; }
        public string Text { get; set; }
    }
    public class DialogButtonCollection : List<DialogButton> {
        public DialogButton CreateButton(string name, string text) { DialogButton button = new DialogButton(name, text); Add(button); return button; }
    }
    public class DialogButtonGroup : DialogLayoutElement {
        public DialogButtonCollection Buttons { get; } = new DialogButtonCollection();
    }
    /// <summary>A place for a control of the host's choosing, set up when the dialog is built.</summary>
    public class DialogWebControlContainer : DialogLayoutElement {
        public Func<Control> ControlFactory { get; private set; }
        public void SetupControl<T>(Action<T> setup) where T : Control, new() {
            ControlFactory = () => { T control = new T(); if(setup != null) setup(control); return control; };
        }
    }
    public class DialogFieldGroup : DialogLayoutElement {
        public int ColCount { get; set; } = 1;
        public bool IsAdaptive { get; set; } = true;
        public virtual IEnumerable<DialogLayoutElement> Elements { get { return Enumerable.Empty<DialogLayoutElement>(); } }
    }
    public class DialogFieldGroup<TModel> : DialogFieldGroup {
        public DialogFieldGroup(string name) { Name = name; }
        public DialogLayoutElementCollection<TModel> LayoutElements { get; } = new DialogLayoutElementCollection<TModel>();
        public override IEnumerable<DialogLayoutElement> Elements { get { return LayoutElements; } }
    }
    /// <summary>A layout nested for a part of the model (a member holding a nested view model).</summary>
    public class DialogNestedLayout : DialogLayoutElement {
        public DialogNestedLayout(string path) { Path = path; Name = path; }
        public string Path { get; private set; }
    }
    /// <summary>The elements of a dialog layout, in order.</summary>
    public class DialogLayoutElementCollection<TModel> : List<DialogLayoutElement> {
        internal static string PathOf(LambdaExpression expression) {
            Expression body = expression.Body;
            if(body is UnaryExpression) body = ((UnaryExpression)body).Operand;
            List<string> parts = new List<string>();
            MemberExpression member = body as MemberExpression;
            while(member != null) { parts.Insert(0, member.Member.Name); member = member.Expression as MemberExpression; }
            if(parts.Count == 0) throw new ArgumentException("The expression must name a member of the view model.");
            return string.Join(".", parts);
        }
        T AddElement<T>(T element, Action<T> setup) where T : DialogLayoutElement { if(setup != null) setup(element); Add(element); return element; }
        public DialogField<TModel> CreateField<TValue>(Expression<Func<TModel, TValue>> member, Action<DialogField<TModel>> setup = null) {
            return AddElement(new DialogField<TModel>(PathOf(member)), setup);
        }
        public DialogField<TModel> CreateOptionField<TValue>(Expression<Func<TModel, TValue>> member, TValue value, Action<DialogField<TModel>> setup = null) {
            DialogField<TModel> field = new DialogField<TModel>(PathOf(member)) { OptionValue = value, IsOption = true };
            field.Name = field.Path + "_" + Convert.ToString(value, CultureInfo.InvariantCulture);
            return AddElement(field, setup);
        }
        public DialogFieldGroup<TModel> CreateGroup(string name, Action<DialogFieldGroup<TModel>> setup) { return AddElement(new DialogFieldGroup<TModel>(name), setup); }
        public DialogButton CreateButton(string name, string text, Action<DialogButton> setup) { return AddElement(new DialogButton(name, text), setup); }
        public DialogButton CreateButton(string name, string text) { return CreateButton(name, text, null); }
        public DialogButtonGroup CreateButtonGroup(Action<DialogButtonGroup> setup) { return AddElement(new DialogButtonGroup(), setup); }
        public DialogWebControlContainer CreateWebControlContainer() { return AddElement(new DialogWebControlContainer(), null); }
        public DialogNestedLayout CreateLayout<TNested>(Expression<Func<TModel, TNested>> member) { return AddElement(new DialogNestedLayout(PathOf(member)), null); }
    }
    /// <summary>How a dialog is laid out: its columns and elements (the defaults unless the host replaced them).</summary>
    public class DialogLayoutSettings : PropertiesBase {
        public DialogLayoutSettings(IPropertiesOwner owner) : base(owner) { }
        public int ColCount { get { return GetIntProperty("ColCount", 1); } set { SetIntProperty("ColCount", 1, value); } }
        protected virtual DialogLayoutSettings GetLayoutSettings(Type type) { return null; }
        public virtual IEnumerable<DialogLayoutElement> GetLayoutElements() { return Enumerable.Empty<DialogLayoutElement>(); }
    }
    public class DialogLayoutSettings<TModel, TCollection> : DialogLayoutSettings, IDialogLayoutSettings where TCollection : DialogLayoutElementCollection<TModel>, new() {
        TCollection layoutElements;
        public DialogLayoutSettings(IPropertiesOwner owner) : base(owner) { }
        public virtual TModel ViewModel { get; set; }
        /// <summary>The elements: the defaults, made on first use.</summary>
        public TCollection LayoutElements {
            get {
                if(layoutElements == null) { layoutElements = new TCollection(); PopulateDefaultLayoutElements(layoutElements); }
                return layoutElements;
            }
        }
        protected virtual void PopulateDefaultLayoutElements(TCollection result) { }
        public override IEnumerable<DialogLayoutElement> GetLayoutElements() { return LayoutElements; }
        IDialogViewModelBase IDialogLayoutSettings.ViewModel { get { return ViewModel as IDialogViewModelBase; } }
        void IDialogLayoutSettings.Validate() { }
        /// <summary>The conditions between the elements: the view model's (see DialogViewModelBase.SetDialogElementStateConditions).</summary>
        List<DialogElementCondition> IDialogLayoutSettings.GetDependencies() {
            DialogViewModelBase model = ViewModel as DialogViewModelBase;
            if(model == null) return new List<DialogElementCondition>();
            model.EnsureConditionsCreated();
            return model.ConditionCollection;
        }
        /// <summary>The layout of a nested part (e.g. the recurrence part of the appointment dialog).</summary>
        public DialogLayoutSettings GetNestedLayoutSettings(Type type) { return GetLayoutSettings(type); }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            DialogLayoutSettings<TModel, TCollection> settings = source as DialogLayoutSettings<TModel, TCollection>;
            if(settings == null) return;
            layoutElements = null;
            if(settings.layoutElements != null) { layoutElements = new TCollection(); layoutElements.AddRange(settings.layoutElements); }
        }
    }
    /// <summary>A dialog: a callback panel around a form layout that shows the layout's elements with the model's values.</summary>
    public class DialogControl<T> : DialogControl, Dialogs.IViewModelOwner<T> where T : class {
        T model;
        public DialogControl(ASPxScheduler scheduler) { }
        public IDialogFormLayout DialogLayout { get; private set; }
        public IDialogCallbackPanel CallbackPanel { get; private set; }
        public T GetViewModel() {
            if(model == null) { model = (T)Activator.CreateInstance(typeof(T), true); PrepareModel(model); }
            return model;
        }
        protected virtual IDialogCallbackPanel CreateCallbackPanel() { return new Drawing.ASPxDialogCallbackPanel(); }
        protected virtual IDialogFormLayout CreateDialogFormLayout() { return new Drawing.ASPxDialogFormLayout(); }
        protected virtual ILayoutBuilderControlProvider CreateLayoutBuilderControlProvider() { return new ASPxLayoutBuilderControlProvider(this); }
        protected virtual string GetDialogInitClientFunc() { return null; }
        protected virtual IDialogLayoutSettings GetLayoutSettings() { return null; }
        protected virtual void PrepareModel(T model) { }
        protected override void CreateChildControls() {
            Controls.Clear();
            CallbackPanel = CreateCallbackPanel();
            DialogLayout = CreateDialogFormLayout();
            Control panel = (Control)CallbackPanel, layout = (Control)DialogLayout;
            Controls.Add(panel);
            panel.Controls.Add(layout);
            DialogLayoutSettings settings = GetLayoutSettings() as DialogLayoutSettings;
            if(settings == null) return;
            // The scheduler's elements are made by the plain provider unless the host's provider is one.
            ASPxLayoutBuilderControlProvider provider = CreateLayoutBuilderControlProvider() as ASPxLayoutBuilderControlProvider ?? new ASPxLayoutBuilderControlProvider(this);
            object viewModel = GetViewModel();
            foreach(DialogLayoutElement element in settings.GetLayoutElements()) {
                Control control = provider.CreateControl(element, viewModel);
                if(control != null) layout.Controls.Add(control);
            }
        }
        /// <summary>The css class of the panel that holds the dialog (none here).</summary>
        protected virtual string DialogContainerCssClass { get { return null; } }
        /// <summary>Registers the dialog's style sheets with the page (none here).</summary>
        public virtual void RegisterStyleSheets() { }
        protected virtual void PrepareControlHierarchy() {
            WebControl container = CallbackPanel as WebControl;
            if(container != null && !string.IsNullOrEmpty(DialogContainerCssClass)) container.CssClass = DialogContainerCssClass;
        }
        protected override void OnPreRender(EventArgs e) { base.OnPreRender(e); EnsureChildControls(); RegisterStyleSheets(); PrepareControlHierarchy(); }
    }
    public class DialogFieldGroupBase { }
}

namespace DevExpress.Web {
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.Internal.LayoutBuilder;
    /// <summary>Makes the controls of a dialog's elements: a row with the caption and the value for a field, a fieldset for a group,
    /// a button for a button, and the host's control for a container.</summary>
    public class ASPxLayoutBuilderControlProvider : LayoutBuilderControlProvider, ILayoutBuilderControlProvider {
        public ASPxLayoutBuilderControlProvider(DialogControl dialogControl) { DialogControl = dialogControl; }
        public DialogControl DialogControl { get; private set; }
        DialogControl ILayoutBuilderControlProvider.GetDialogControl() { return DialogControl; }
        /// <summary>
        /// In this stub, every field becomes a plain HTML text box, select or radio button, while
        /// the real scheduler dialogs show the library's own editors, such as date edits and combo
        /// boxes.
        /// </summary>
        public Control CreateControl(DialogLayoutElement element, object model) {
            DialogField field = element as DialogField;
            if(field != null) {
                Panel row = new Panel { CssClass = "dxsc-dialog-field" };
                row.Controls.Add(new Label { Text = HttpEncode(GetCaption(field, model)) + ": " });
                object value = field.GetValue(model);
                DialogViewModelBase viewModel = model as DialogViewModelBase;
                IList<KeyValuePair<string, object>> items = viewModel == null ? null : viewModel.GetDataItems(field.Path.Split('.').Last());
                if(field.IsOption) {
                    HtmlInputRadioButton option = new HtmlInputRadioButton { ID = field.Name.Replace('.', '_'), Checked = Equals(value, field.OptionValue), Name = field.Path };
                    row.Controls.Add(option);
                } else if(items != null && items.Count > 0) {
                    HtmlSelect list = new HtmlSelect { ID = field.Path.Replace('.', '_') };
                    foreach(KeyValuePair<string, object> item in items)
                        list.Items.Add(new ListItem(item.Key, Convert.ToString(item.Value, CultureInfo.InvariantCulture)) { Selected = Equals(item.Value, value) || Equals(Convert.ToString(item.Value, CultureInfo.InvariantCulture), Convert.ToString(value, CultureInfo.InvariantCulture)) });
                    if(viewModel != null) viewModel.PrepareControl(field.Path, list);
                    row.Controls.Add(list);
                } else {
                    HtmlInputText box = new HtmlInputText { ID = field.Path.Replace('.', '_'), Value = value is DateTime ? ((DateTime)value).ToString("d", CultureInfo.CurrentCulture) : Convert.ToString(value, CultureInfo.CurrentCulture) };
                    if(viewModel != null) viewModel.PrepareControl(field.Path, box);
                    row.Controls.Add(box);
                }
                return row;
            }
            DialogFieldGroup group = element as DialogFieldGroup;
            if(group != null) {
                Panel box = new Panel { CssClass = "dxsc-dialog-group", GroupingText = string.IsNullOrEmpty(group.Name) ? null : group.Name };
                foreach(DialogLayoutElement child in group.Elements) { Control control = CreateControl(child, model); if(control != null) box.Controls.Add(control); }
                return box;
            }
            DialogButton button = element as DialogButton;
            if(button != null) return new HtmlInputButton { ID = button.Name, Value = button.Text };
            DialogButtonGroup buttons = element as DialogButtonGroup;
            if(buttons != null) {
                Panel box = new Panel { CssClass = "dxsc-dialog-buttons" };
                foreach(DialogButton item in buttons.Buttons) box.Controls.Add(new HtmlInputButton { ID = item.Name, Value = item.Text });
                return box;
            }
            DialogWebControlContainer container = element as DialogWebControlContainer;
            if(container != null && container.ControlFactory != null) return container.ControlFactory();
            return null;
        }
        static string HttpEncode(string text) { return System.Web.HttpUtility.HtmlEncode(text); }
        /// <summary>The field's caption: its own, else the one its view-model member's settings attribute gives, else the member's name.</summary>
        static string GetCaption(DialogField field, object model) {
            if(!string.IsNullOrEmpty(field.Caption)) return field.Caption;
            object owner = model;
            string[] parts = field.Path.Split('.');
            for(int i = 0; i < parts.Length - 1 && owner != null; i++) { var step = owner.GetType().GetProperty(parts[i]); owner = step == null ? null : step.GetValue(owner, null); }
            var property = owner == null ? null : owner.GetType().GetProperty(parts[parts.Length - 1]);
            var settings = property == null ? null : (DevExpress.Web.ASPxScheduler.Dialogs.DialogFieldViewSettingsAttribute)Attribute.GetCustomAttribute(property, typeof(DevExpress.Web.ASPxScheduler.Dialogs.DialogFieldViewSettingsAttribute), true);
            return settings != null && !string.IsNullOrEmpty(settings.Caption) ? settings.Caption : parts[parts.Length - 1];
        }
    }
}
