// Stand-in for the outside framework's actions: an active, enabled action raises its Execute event when executed.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Actions {
    /// <summary>Where the view shown by an action goes; the host shows CreatedView after the action ran.</summary>
    public partial class ShowViewParameters {
        public View CreatedView { get; set; }
        public TargetWindow TargetWindow { get; set; }
    }
    public enum TargetWindow { Default, Current, NewWindow, NewModalWindow }
    public class ActionBaseEventArgs : EventArgs {
        public ActionBaseEventArgs(ActionBase action) {
            Action = action;
            ShowViewParameters = new ShowViewParameters();
        }
        public ActionBase Action { get; private set; }
        public ShowViewParameters ShowViewParameters { get; private set; }
    }
    public class SimpleActionExecuteEventArgs : ActionBaseEventArgs {
        public SimpleActionExecuteEventArgs(ActionBase action, object currentObject) : base(action) { CurrentObject = currentObject; }
        public object CurrentObject { get; private set; }
    }
    public delegate void SimpleActionExecuteEventHandler(object sender, SimpleActionExecuteEventArgs e);
    public class SingleChoiceActionExecuteEventArgs : SimpleActionExecuteEventArgs {
        public SingleChoiceActionExecuteEventArgs(ActionBase action, object currentObject, ChoiceActionItem selectedItem) : base(action, currentObject) {
            SelectedChoiceActionItem = selectedItem;
        }
        public ChoiceActionItem SelectedChoiceActionItem { get; private set; }
    }
    public delegate void SingleChoiceActionExecuteEventHandler(object sender, SingleChoiceActionExecuteEventArgs e);
    /// <summary>An action of a controller: active and enabled while every reason in its lists is true.</summary>
    public abstract partial class ActionBase : Component {
        IModelAction model;
        protected ActionBase(Controller owner, string id, string category) {
            Id = id;
            Caption = id;
            Category = category;
            Active = new BoolList();
            Enabled = new BoolList();
            if(owner != null) owner.RegisterAction(this);
        }
        public string Id { get; set; }
        public string Caption { get; set; }
        public string Category { get; set; }
        public string ImageName { get; set; }
        public string ToolTip { get; set; }
        public Controller Controller { get; internal set; }
        public BoolList Active { get; private set; }
        public BoolList Enabled { get; private set; }
        public SelectionDependencyType SelectionDependencyType { get; set; }
        public ShowViewParameters LastShowViewParameters { get; private set; }
        /// <summary>The action's node in ActionDesign\Actions of the application model, made when first asked for.</summary>
        public IModelAction Model {
            get {
                if(model == null && Controller != null && Controller.Application != null && Controller.Application.Model != null) {
                    IModelActions actions = Controller.Application.Model.ActionDesign.Actions;
                    model = (IModelAction)actions.GetNode(Id) ?? ((Model.Core.ModelNode)actions).AddNode<IModelAction>(Id);
                    if(model.Caption == null) model.Caption = Caption;
                }
                return model;
            }
        }
        public bool CanExecute { get { return Active.ResultValue && Enabled.ResultValue && (Controller == null || Controller.IsActive); } }
        public event EventHandler<ActionBaseEventArgs> Executed;
        protected object CurrentObject {
            get {
                var viewController = Controller as ViewController;
                return viewController != null && viewController.View != null ? viewController.View.CurrentObject : null;
            }
        }
        protected void ExecuteCore(ActionBaseEventArgs args, Action<ActionBaseEventArgs> raise) {
            if(!CanExecute) throw new InvalidOperationException(string.Format("The '{0}' action cannot be executed now (inactive or disabled).", Id));
            raise(args);
            LastShowViewParameters = args.ShowViewParameters;
            if(Executed != null) Executed(this, args);
        }
        public override string ToString() { return Id; }
    }
    public partial class SimpleAction : ActionBase {
        public SimpleAction(Controller owner, string id, string category) : base(owner, id, category) { }
        public event SimpleActionExecuteEventHandler Execute;
        public void DoExecute() {
            var args = new SimpleActionExecuteEventArgs(this, CurrentObject);
            ExecuteCore(args, a => { if(Execute != null) Execute(this, (SimpleActionExecuteEventArgs)a); });
        }
    }
    public partial class ChoiceActionItem {
        public ChoiceActionItem(string id, string caption, object data) {
            Id = id;
            Caption = caption;
            Data = data;
            Items = new ChoiceActionItemCollection(this);
            Active = new BoolList();
        }
        public ChoiceActionItem(string caption, object data) : this(caption, caption, data) { }
        public string Id { get; private set; }
        public string Caption { get; set; }
        public object Data { get; set; }
        public BoolList Active { get; private set; }
        public ChoiceActionItem ParentItem { get; internal set; }
        public ChoiceActionItemCollection Items { get; private set; }
        public IModelBaseChoiceActionItem Model { get; set; }
        public override string ToString() { return Caption; }
    }
    public class ChoiceActionItemCollection : List<ChoiceActionItem> {
        readonly ChoiceActionItem owner;
        public ChoiceActionItemCollection(ChoiceActionItem owner) { this.owner = owner; }
        public new void Add(ChoiceActionItem item) { item.ParentItem = owner; base.Add(item); }
        public ChoiceActionItem FindItemByID(string id) { return this.FirstOrDefault(i => i.Id == id); }
    }
    /// <summary>An action with items; executing it with an item raises Execute with that item.</summary>
    public partial class SingleChoiceAction : ActionBase {
        public SingleChoiceAction(Controller owner, string id, string category) : base(owner, id, category) {
            Items = new ChoiceActionItemCollection(null);
        }
        public ChoiceActionItemCollection Items { get; private set; }
        public ChoiceActionItem SelectedItem { get; set; }
        public event SingleChoiceActionExecuteEventHandler Execute;
        public void DoExecute(ChoiceActionItem item) {
            if(item != null && !item.Active.ResultValue) throw new InvalidOperationException(string.Format("The '{0}' item of '{1}' is not active.", item.Id, Id));
            SelectedItem = item;
            var args = new SingleChoiceActionExecuteEventArgs(this, CurrentObject, item);
            ExecuteCore(args, a => { if(Execute != null) Execute(this, (SingleChoiceActionExecuteEventArgs)a); });
        }
    }
}
