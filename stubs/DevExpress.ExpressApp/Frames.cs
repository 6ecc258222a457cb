// Stand-in for the outside framework's frames, controllers and views: a frame holds a view and controllers, which activate for the view they fit.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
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
        string ContainerId { get; }
        IList<ActionBase> Actions { get; }
        void Register(ActionBase action);
    }
    public interface IFrameTemplate {
        IEnumerable<IActionContainer> GetContainers();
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
        internal void UpdateActivation() {
            bool shouldBeActive = Frame != null && Active.ResultValue && IsSuitable();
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
    }
    public class ViewController : Controller {
        public Type TargetObjectType { get; set; }
        public ViewType TargetViewType { get; set; }
        public View View { get { return Frame != null ? Frame.View : null; } }
        protected override bool IsSuitable() {
            View view = View;
            if(view == null) return false;
            if(TargetViewType == ViewType.DetailView && !(view is DetailView)) return false;
            if(TargetViewType == ViewType.ListView && !(view is ListView)) return false;
            if(TargetObjectType != null) {
                var objectView = view as ObjectView;
                if(objectView == null || objectView.ObjectTypeInfo == null || !TargetObjectType.IsAssignableFrom(objectView.ObjectTypeInfo.Type)) return false;
            }
            return true;
        }
    }
    /// <summary>A view controller that is active only for views of type ViewType.</summary>
    public class ViewController<ViewType> : ViewController where ViewType : View {
        public new ViewType View { get { return base.View as ViewType; } }
        protected override bool IsSuitable() { return base.IsSuitable() && base.View is ViewType; }
    }
    /// <summary>Holds a view, a template and the controllers; setting the view re-activates the controllers that fit it.</summary>
    public class Frame : IDisposable {
        readonly List<Controller> controllers = new List<Controller>();
        IFrameTemplate template;
        public Frame(XafApplication application) { Application = application; }
        public XafApplication Application { get; private set; }
        public View View { get; private set; }
        public IList<Controller> Controllers { get { return controllers.AsReadOnly(); } }
        public event EventHandler TemplateChanged;
        public event EventHandler ViewChanged;
        public IFrameTemplate Template {
            get { return template; }
            set {
                template = value;
                if(template != null) {
                    foreach(IActionContainer container in template.GetContainers()) {
                        foreach(ActionBase action in controllers.SelectMany(c => c.Actions).Where(a => a.Category == container.ContainerId)) container.Register(action);
                    }
                }
                if(TemplateChanged != null) TemplateChanged(this, EventArgs.Empty);
            }
        }
        public void RegisterController(Controller controller) {
            if(!controllers.Contains(controller)) controllers.Add(controller);
        }
        /// <summary>Gives each registered controller this frame (OnFrameAssigned) and activates those that fit.</summary>
        public void AssignControllers() {
            foreach(Controller controller in controllers.ToList()) controller.SetFrame(this);
            foreach(Controller controller in controllers.ToList()) controller.UpdateActivation();
        }
        public T GetController<T>() where T : Controller { return controllers.OfType<T>().FirstOrDefault(); }
        public IEnumerable<Controller> GetControllers(Type controllerType) { return controllers.Where(c => controllerType.IsInstanceOfType(c)).ToList(); }
        public void SetView(View view) {
            if(View != null) {
                View.Frame = null;
                foreach(Controller controller in controllers) controller.UpdateActivation();
            }
            View = view;
            if(view != null) view.Frame = this;
            foreach(Controller controller in controllers) controller.UpdateActivation();
            if(ViewChanged != null) ViewChanged(this, EventArgs.Empty);
        }
        public void Dispose() {
            SetView(null);
            foreach(Controller controller in controllers) controller.Dispose();
            controllers.Clear();
        }
    }
    public class Window : Frame {
        public Window(XafApplication application, bool isMain) : base(application) { IsMain = isMain; }
        public bool IsMain { get; private set; }
    }

    public abstract class View : IDisposable {
        protected View(string id, IObjectSpace objectSpace) { Id = id; ObjectSpace = objectSpace; Caption = id; }
        public string Id { get; private set; }
        public string Caption { get; set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public XafApplication Application { get; set; }
        public Frame Frame { get; internal set; }
        public virtual object CurrentObject { get; set; }
        public bool IsDisposed { get; private set; }
        public virtual void Dispose() { IsDisposed = true; }
        public override string ToString() { return Id; }
    }
    public abstract class ObjectView : View {
        protected ObjectView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace) {
            ObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
        }
        public ITypeInfo ObjectTypeInfo { get; private set; }
    }
    /// <summary>A view made of view items arranged by a layout manager.</summary>
    public abstract class CompositeView : ObjectView {
        readonly List<ViewItem> items = new List<ViewItem>();
        protected CompositeView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace, objectType) {
            LayoutManager = new Layout.LayoutManager();
        }
        public IList<ViewItem> Items { get { return items; } }
        public void AddItem(ViewItem item) { items.Add(item); item.View = this; }
        public Layout.LayoutManager LayoutManager { get; set; }
    }
    /// <summary>Shows one object; its items are the object's visible members.</summary>
    public class DetailView : CompositeView {
        object currentObject;
        public DetailView(string id, IObjectSpace objectSpace, object obj) : base(id, objectSpace, obj.GetType()) {
            currentObject = obj;
            ViewEditMode = ViewEditMode.View;
            foreach(IMemberInfo member in ObjectTypeInfo.Members.Where(m => m.IsVisible)) AddItem(new PropertyEditor(member));
        }
        public ViewEditMode ViewEditMode { get; set; }
        public override object CurrentObject { get { return currentObject; } set { currentObject = value; } }
    }
    /// <summary>Shows the objects of a type that its object space holds.</summary>
    public class ListView : CompositeView {
        public ListView(string id, IObjectSpace objectSpace, Type objectType) : base(id, objectSpace, objectType) {
            Editor = new ListEditor(this);
        }
        public ListEditor Editor { get; set; }
        public System.Collections.IList SelectedObjects { get { return CurrentObject != null ? new[] { CurrentObject } : new object[0]; } }
    }
}

namespace DevExpress.ExpressApp.Layout {
    /// <summary>Places the items of a composite view; here the order of the items.</summary>
    public class LayoutManager {
        public IList<string> GetLayoutOrder(CompositeView view) { return view.Items.Select(i => i.Id).ToList(); }
    }
}

namespace DevExpress.ExpressApp.Editors {
    public class ViewItem {
        public ViewItem(string id) { Id = id; }
        public string Id { get; private set; }
        public CompositeView View { get; internal set; }
    }
    /// <summary>Shows and edits one member of the view's current object.</summary>
    public class PropertyEditor : ViewItem {
        public PropertyEditor(IMemberInfo memberInfo) : base(memberInfo.Name) { MemberInfo = memberInfo; }
        public IMemberInfo MemberInfo { get; private set; }
        public object PropertyValue {
            get { return View != null && View.CurrentObject != null ? MemberInfo.GetValue(View.CurrentObject) : null; }
            set { MemberInfo.SetValue(View.CurrentObject, value); }
        }
    }
    /// <summary>Lists the objects of a list view.</summary>
    public class ListEditor {
        public ListEditor(ListView view) { View = view; }
        public ListView View { get; private set; }
        public System.Collections.IList GetObjects() {
            return View.ObjectSpace.GetObjects(View.ObjectTypeInfo.Type, null);
        }
    }
}
