// Stand-in for the outside framework's frames, controllers and views: a frame holds a view and controllers, which activate for the view they fit.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;

namespace DevExpress.ExpressApp.Utils {
    /// <summary>Named reasons that together give one value: true only while every reason is true.</summary>
    public class BoolList {
        readonly Dictionary<string, bool> items = new Dictionary<string, bool>();
        public event EventHandler Changed;
        public bool this[string key] {
            get { bool value; return !items.TryGetValue(key, out value) || value; }
            set { SetItemValue(key, value); }
        }
        public void SetItemValue(string key, bool value) {
            bool old = ResultValue;
            items[key] = value;
            if(old != ResultValue && Changed != null) Changed(this, EventArgs.Empty);
        }
        public void RemoveItem(string key) { items.Remove(key); }
        public bool Contains(string key) { return items.ContainsKey(key); }
        public IEnumerable<string> GetKeys() { return items.Keys.ToList(); }
        public bool ResultValue { get { return items.Values.All(v => v); } }
        public static implicit operator bool(BoolList list) { return list.ResultValue; }
        public override string ToString() { return ResultValue.ToString(); }
    }
}

namespace DevExpress.ExpressApp.Templates {
    public interface IActionContainer {
        string ContainerId { get; set; }
        System.Collections.ObjectModel.ReadOnlyCollection<ActionBase> Actions { get; }
        void Register(ActionBase action);
        void BeginUpdate();
        void EndUpdate();
    }
    public interface IFrameTemplate {
        ICollection<IActionContainer> GetContainers();
        IActionContainer DefaultContainer { get; }
        void SetView(View view);
    }
}

namespace DevExpress.ExpressApp {
    using DevExpress.ExpressApp.Utils;
    /// <summary>A controller adds actions and behaviour to the frame it is registered in; it is active while every Active reason is true.</summary>
    public class Controller : Component {
        readonly List<ActionBase> actions = new List<ActionBase>();
        bool activated;
        public Controller() {
            Active = new BoolList();
            Active.Changed += (s, e) => UpdateActivation();
        }
        public string Name { get { return GetType().FullName; } }
        public BoolList Active { get; private set; }
        public Frame Frame { get; private set; }
        public XafApplication Application { get { return Frame != null ? Frame.Application : null; } }
        public IList<ActionBase> Actions { get { return actions; } }
        public event EventHandler Activated;
        public event EventHandler Deactivated;
        public event EventHandler FrameAssigned;
        protected internal void RegisterAction(ActionBase action) {
            if(!actions.Contains(action)) {
                actions.Add(action);
                action.Controller = this;
            }
        }
        internal void SetFrame(Frame frame) {
            Frame = frame;
            OnFrameAssigned();
            if(FrameAssigned != null) FrameAssigned(this, EventArgs.Empty);
        }
        protected virtual void OnFrameAssigned() { }
        protected virtual void OnActivated() { }
        protected virtual void OnDeactivated() { }
        /// <summary>Whether the controller fits the frame's current state (e.g. the view's kind).</summary>
        protected virtual bool IsSuitable() { return Frame != null; }
        /// <summary>The Active reason that says whether the controller fits its frame (its view's kind, the window's role).</summary>
        public const string SuitableForFrameKey = "Suitable for the frame";
        internal void UpdateActivation() {
            bool suitable = Frame != null && IsSuitable();
            if(Active[SuitableForFrameKey] != suitable || !Active.Contains(SuitableForFrameKey)) {
                bool old = Active.ResultValue;
                Active.SetItemValue(SuitableForFrameKey, suitable);
                if(old != Active.ResultValue) return;
            }
            bool shouldBeActive = Active.ResultValue;
            if(shouldBeActive && !activated) {
                activated = true;
                OnActivated();
                if(Activated != null) Activated(this, EventArgs.Empty);
            }
            else if(!shouldBeActive && activated) {
                activated = false;
                OnDeactivated();
                if(Deactivated != null) Deactivated(this, EventArgs.Empty);
            }
        }
        public bool IsActive { get { return activated; } }
    }
    public partial class WindowController : Controller {
        public Window Window { get { return Frame as Window; } }
        protected override bool IsSuitable() {
            if(Window == null) return false;
            if(TargetWindowType == WindowType.Main && !Window.IsMain) return false;
            if(TargetWindowType == WindowType.Child && Window.IsMain) return false;
            return true;
        }
        /// <summary>Called once every controller of the window was activated.</summary>
        protected virtual void OnWindowControllersActivated() { }
        internal void RaiseWindowControllersActivated() { if(IsActive) OnWindowControllersActivated(); }
    }
    public partial class ViewController : Controller {
        public Type TargetObjectType { get; set; }
        public ViewType TargetViewType { get; set; }
        public string TargetViewId { get; set; }
        public View View { get { return Frame != null ? Frame.View : null; } }
        public IObjectSpace ObjectSpace { get { return View != null ? View.ObjectSpace : null; } }
        protected override bool IsSuitable() {
            View view = View;
            if(view == null) return false;
            if(TargetViewType == ViewType.DetailView && !(view is DetailView)) return false;
            if(TargetViewType == ViewType.ListView && !(view is ListView)) return false;
            if(!string.IsNullOrEmpty(TargetViewId) && TargetViewId != view.Id) return false;
            if(TargetObjectType != null) {
                var objectView = view as ObjectView;
                if(objectView == null || objectView.ObjectTypeInfo == null || !TargetObjectType.IsAssignableFrom(objectView.ObjectTypeInfo.Type)) return false;
            }
            return true;
        }
        /// <summary>Called when the view's controls were made (at once if they already were).</summary>
        protected virtual void OnViewControlsCreated() { }
        View subscribedView;
        internal void SubscribeToViewControls() {
            if(subscribedView != null) { subscribedView.ControlsCreated -= View_ControlsCreated; subscribedView.ControlsDestroying -= View_ControlsDestroying; }
            subscribedView = IsActive ? View : null;
            if(subscribedView != null) {
                subscribedView.ControlsCreated += View_ControlsCreated;
                subscribedView.ControlsDestroying += View_ControlsDestroying;
                if(subscribedView.IsControlCreated) OnViewControlsCreated();
            }
        }
        void View_ControlsCreated(object sender, EventArgs e) { OnViewControlsCreated(); }
    }
    /// <summary>A view controller that is active only for views of type ViewType.</summary>
    public class ViewController<ViewType> : ViewController where ViewType : View {
        public new ViewType View { get { return base.View as ViewType; } }
        protected override bool IsSuitable() { return base.IsSuitable() && base.View is ViewType; }
    }
    /// <summary>Holds a view, a template and the controllers; setting the view re-activates the controllers that fit it.</summary>
    public partial class Frame : IDisposable {
        readonly LightDictionary<Type, Controller> controllers = new LightDictionary<Type, Controller>();
        IFrameTemplate template;
        public Frame(XafApplication application) : this(application, TemplateContext.View) { }
        public Frame(XafApplication application, TemplateContext context) { Application = application; Context = context; }
        public XafApplication Application { get; private set; }
        public TemplateContext Context { get; set; }
        public View View { get; private set; }
        /// <summary>The registered controllers by their type.</summary>
        public LightDictionary<Type, Controller> Controllers { get { return controllers; } }
        public event EventHandler TemplateChanged;
        public event EventHandler TemplateViewChanged;
        public event EventHandler ViewChanged;
        public event EventHandler Disposing;
        public IFrameTemplate Template {
            get { return template; }
            set {
                template = value;
                if(template != null) {
                    foreach(IActionContainer container in template.GetContainers()) {
                        foreach(ActionBase action in controllers.Values.SelectMany(c => c.Actions).Where(a => a.Category == container.ContainerId)) container.Register(action);
                    }
                    if(View != null) template.SetView(View);
                }
                OnTemplateChanged();
            }
        }
        /// <summary>Asks the application for the template of this frame's context.</summary>
        public void CreateTemplate() {
            if(Application != null) Template = Application.CreateTemplate(Context);
        }
        protected virtual void OnTemplateChanged() {
            if(TemplateChanged != null) TemplateChanged(this, EventArgs.Empty);
        }
        protected virtual void OnViewChanged(Frame sourceFrame) {
            if(ViewChanged != null) ViewChanged(this, EventArgs.Empty);
        }
        public void RegisterController(Controller controller) {
            if(!controllers.ContainsKey(controller.GetType())) controllers.Add(controller.GetType(), controller);
        }
        public void RegisterController(IEnumerable<Controller> controllerList) {
            foreach(Controller controller in controllerList) RegisterController(controller);
        }
        /// <summary>Gives each registered controller this frame (OnFrameAssigned) and activates those that fit.</summary>
        public void AssignControllers() {
            foreach(Controller controller in controllers.Values.ToList()) controller.SetFrame(this);
            UpdateControllers();
        }
        void UpdateControllers() {
            foreach(Controller controller in controllers.Values.ToList()) {
                controller.UpdateActivation();
                var viewController = controller as ViewController;
                if(viewController != null) viewController.SubscribeToViewControls();
            }
            foreach(WindowController controller in controllers.Values.OfType<WindowController>().ToList()) controller.RaiseWindowControllersActivated();
        }
        public T GetController<T>() where T : Controller { return controllers.Values.OfType<T>().FirstOrDefault(); }
        public IEnumerable<Controller> GetControllers(Type controllerType) { return controllers.Values.Where(c => controllerType.IsInstanceOfType(c)).ToList(); }
        public bool SetView(View view) { return SetView(view, null); }
        public virtual bool SetView(View view, Frame sourceFrame) {
            if(View != null) {
                View.Frame = null;
                foreach(Controller controller in controllers.Values) controller.UpdateActivation();
            }
            View = view;
            if(view != null) view.Frame = this;
            UpdateControllers();
            if(template != null && view != null) {
                template.SetView(view);
                if(TemplateViewChanged != null) TemplateViewChanged(this, EventArgs.Empty);
            }
            OnViewChanged(sourceFrame);
            return true;
        }
        public bool IsDisposed { get; private set; }
        public virtual void Dispose() {
            if(IsDisposed) return;
            if(Disposing != null) Disposing(this, EventArgs.Empty);
            SetView(null);
            foreach(Controller controller in controllers.Values) controller.Dispose();
            controllers.Clear();
            IsDisposed = true;
        }
    }
    public partial class Window : Frame {
        public Window(XafApplication application, bool isMain) : base(application, isMain ? TemplateContext.ApplicationWindow : TemplateContext.View) { IsMain = isMain; }
        public Window(XafApplication application, TemplateContext context, ICollection<Controller> controllers, bool isMain, bool activateControllersImmediately) : base(application, context) {
            IsMain = isMain;
            if(controllers != null) RegisterController(controllers);
            if(activateControllersImmediately) AssignControllers();
        }
        public bool IsMain { get; private set; }
        public event EventHandler Closing;
        /// <summary>Closes the window: its view goes and the window is disposed.</summary>
        public virtual bool Close(bool isForceRefresh) {
            if(Closing != null) Closing(this, EventArgs.Empty);
            View view = View;
            Dispose();
            if(view != null) view.RaiseClosed();
            return true;
        }
        public bool Close() { return Close(true); }
    }

    public abstract partial class View : IDisposable {
        protected View(string id, IObjectSpace objectSpace) { Id = id; ObjectSpace = objectSpace; Caption = id; AllowEdit = new BoolList(); IsRoot = true; }
        public string Id { get; private set; }
        public string Caption { get; set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public XafApplication Application { get; set; }
        public Frame Frame { get; internal set; }
        public IModelView Model { get; set; }
        public ITypeInfo ObjectTypeInfo { get; protected set; }
        public bool IsRoot { get; set; }
        public BoolList AllowEdit { get; private set; }
        public virtual object CurrentObject { get; set; }
        public bool IsDisposed { get; private set; }
        public bool IsControlCreated { get; private set; }
        public event EventHandler ControlsCreated;
        /// <summary>Makes the view's controls once and raises ControlsCreated.</summary>
        public void CreateControls() {
            if(IsControlCreated) return;
            CreateControlsCore();
            IsControlCreated = true;
            if(ControlsCreated != null) ControlsCreated(this, EventArgs.Empty);
        }
        protected virtual void CreateControlsCore() { }
        /// <summary>Forgets the controls (they are made again on the next CreateControls).</summary>
        public void BreakLinksToControls() { if(IsControlCreated) OnControlsDestroying(); IsControlCreated = false; }
        /// <summary>The shortcut of this view and the key of its current object.</summary>
        public ViewShortcut CreateViewShortcut() {
            object key = CurrentObject != null && ObjectSpace != null ? ObjectSpace.GetKeyValue(CurrentObject) : null;
            var shortcut = new ViewShortcut(Id, key != null ? Convert.ToString(key, System.Globalization.CultureInfo.InvariantCulture) : null);
            if(key != null && ObjectTypeInfo != null) shortcut.ObjectClassName = ObjectTypeInfo.FullName;
            return shortcut;
        }
        /// <summary>
        /// In this stub, Dispose only sets IsDisposed. In XAF, View.Dispose also raises the view's
        /// disposing events and releases its controls and items; here none of the items' Dispose
        /// methods are called.
        /// </summary>
        public virtual void Dispose() { IsDisposed = true; }
        public override string ToString() { return Id; }
    }
    public abstract partial class ObjectView : View {
        protected ObjectView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace) {
            ObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
        }
    }
    /// <summary>The view items of a composite view, also found by their Id.</summary>
    public class ViewItemsCollection : List<ViewItem> {
        public ViewItem this[string id] { get { return this.FirstOrDefault(i => i.Id == id); } }
    }
    /// <summary>A view made of view items arranged by a layout manager.</summary>
    public abstract partial class CompositeView : ObjectView {
        readonly ViewItemsCollection items = new ViewItemsCollection();
        /// <summary>How deep nested views may go (-1: no limit).</summary>
        public static int MaxRecursionDepth = 5;
        protected CompositeView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace, objectType) {
            LayoutManager = new Layout.LayoutManager();
        }
        public ViewItemsCollection Items { get { return items; } }
        public void AddItem(ViewItem item) { items.Add(item); item.View = this; }
        public ViewItem FindItem(string id) { return items[id]; }
        public IList<T> GetItems<T>() { return items.OfType<T>().ToList(); }
        public Layout.LayoutManager LayoutManager { get; set; }
        /// <summary>Makes each item's control, then lets the layout manager arrange them.</summary>
        protected override void CreateControlsCore() {
            foreach(ViewItem item in items.ToList()) item.CreateControl();
            LayoutControl = LayoutManager.LayoutControls(Model, items);
        }
        public object LayoutControl { get; private set; }
    }
    /// <summary>Shows one object; its items are the object's visible members.</summary>
    public partial class DetailView : CompositeView {
        object currentObject;
        public DetailView(string id, IObjectSpace objectSpace, object obj) : base(id, objectSpace, obj.GetType()) {
            currentObject = obj;
            ViewEditMode = ViewEditMode.View;
            // In this stub, the detail view gets one PropertyEditor for each visible member of the
            // object's type info, taken straight from the type. In XAF, a DetailView's items come
            // from its IModelDetailView model (its Items node), so hidden, added or reordered
            // items in the model have no effect here.
            foreach(IMemberInfo member in ObjectTypeInfo.Members.Where(m => m.IsVisible)) AddItem(new PropertyEditor(member));
        }
        public ViewEditMode ViewEditMode { get; set; }
        public override object CurrentObject { get { return currentObject; } set { currentObject = value; OnCurrentObjectChanged(); } }
    }
    /// <summary>Shows the objects of a type that its object space holds.</summary>
    public partial class ListView : CompositeView {
        public ListView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace, objectType) {
            Editor = new ListEditor(this);
        }
        public ListEditor Editor { get; set; }
        /// <summary>
        /// In this stub, SelectedObjects holds the current object alone, or is empty when there is
        /// none. In XAF, a ListView's SelectedObjects follows the selection in its list editor, so
        /// several selected rows would all be listed there.
        /// </summary>
        public System.Collections.IList SelectedObjects { get { return CurrentObject != null ? new[] { CurrentObject } : new object[0]; } }
    }
}

namespace DevExpress.ExpressApp.Layout {
    /// <summary>Places the items of a composite view; here the order of the items.</summary>
    public partial class LayoutManager : IDisposable {
        public IList<string> GetLayoutOrder(CompositeView view) { return view.Items.Select(i => i.Id).ToList(); }
        public object Container { get; private set; }
        /// <summary>Arranges the items (here: keeps them as they are) and returns the container.</summary>
        public virtual object LayoutControls(IModelNode layoutNode, ViewItemsCollection detailViewItems) {
            foreach(ViewItem item in detailViewItems) item.Caption = CustomizeItemCaption(item);
            Container = GetContainerCore();
            return Container;
        }
        /// <summary>
        /// In this stub, the container is always null, so CompositeView.LayoutControl is null after
        /// CreateControls. In XAF, LayoutManager is only a base: the Windows Forms and ASP.NET
        /// layout managers return the layout control that actually holds the item controls.
        /// </summary>
        protected virtual object GetContainerCore() { return null; }
        protected virtual string CustomizeItemCaption(ViewItem viewItem) { return viewItem.Caption; }
        public virtual void Dispose() { }
    }
}

namespace DevExpress.ExpressApp.Editors {
    /// <summary>A piece of a composite view that makes one control.</summary>
    public partial class ViewItem : IDisposable {
        object control;
        public ViewItem(string id) { Id = id; }
        public ViewItem(Type objectType, string id) : this(id) { ObjectType = objectType; }
        public string Id { get; private set; }
        public Type ObjectType { get; private set; }
        public virtual string Caption { get; set; }
        /// <summary>Whether the layout shows the item's caption (the model may say otherwise).</summary>
        public virtual bool IsCaptionVisible { get { return true; } }
        public CompositeView View { get; internal set; }
        public object CurrentObject { get { return View != null ? View.CurrentObject : null; } }
        public object Control { get { return control; } }
        public event EventHandler<EventArgs> ControlCreated;
        public void CreateControl() {
            control = CreateControlCore();
            OnControlCreated();
        }
        protected virtual void OnControlCreated() { if(ControlCreated != null) ControlCreated(this, EventArgs.Empty); }
        /// <summary>
        /// In this stub, the base returns null, so an item that does not override CreateControlCore
        /// ends with a null Control. In XAF, ViewItem.CreateControlCore is abstract, and every view
        /// item must make its own control.
        /// </summary>
        protected virtual object CreateControlCore() { return null; }
        public virtual void Dispose() { control = null; }
        public override string ToString() { return Id; }
    }
    /// <summary>Shows and edits one member of the view's current object.</summary>
    public partial class PropertyEditor : ViewItem {
        public PropertyEditor(IMemberInfo memberInfo) : base(memberInfo.Owner != null ? memberInfo.Owner.Type : null, memberInfo.Name) {
            MemberInfo = memberInfo;
            PropertyName = memberInfo.Name;
            AllowEdit = new Utils.BoolList();
        }
        public IMemberInfo MemberInfo { get; protected set; }
        public string PropertyName { get; private set; }
        public Utils.BoolList AllowEdit { get; private set; }
        public object PropertyValue {
            get { return View != null && View.CurrentObject != null ? MemberInfo.GetValue(View.CurrentObject) : null; }
            set { MemberInfo.SetValue(View.CurrentObject, value); }
        }
    }
    /// <summary>Lists the objects of a list view.</summary>
    public partial class ListEditor : IDisposable {
        public ListEditor(ListView view) { View = view; }
        public ListView View { get; private set; }
        public virtual System.Collections.IList GetObjects() {
            return View.ObjectSpace.GetObjects(View.ObjectTypeInfo.Type, null);
        }
        public virtual void Dispose() { }
    }
}
