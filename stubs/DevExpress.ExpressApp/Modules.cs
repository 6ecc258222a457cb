// Stand-in for outside framework modules that the fragments build on: the object-cloning module, the dashboards module's own helpers and controllers, and the mobile view helper.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;

namespace DevExpress.ExpressApp.CloneObject {
    public class CloneObjectModule : ModuleBase {
        protected override IEnumerable<Type> GetDeclaredControllerTypes() { return new[] { typeof(CloneObjectViewController) }; }
    }
    /// <summary>Clones the current object of an object view into a new object space and shows the clone in a detail view.</summary>
    public class CloneObjectViewController : ViewController {
        public CloneObjectViewController() {
            CloneObjectAction = new SingleChoiceAction(this, "CloneObject", "RecordEdit");
            CloneObjectAction.Caption = "Clone...";
            CloneObjectAction.SelectionDependencyType = SelectionDependencyType.RequireSingleObject;
            CloneObjectAction.Execute += (s, e) => CloneObject(e);
        }
        public SingleChoiceAction CloneObjectAction { get; private set; }
        protected override bool IsSuitable() { return base.IsSuitable() && View is ObjectView; }
        /// <summary>One item per type the object can be cloned to: its own type.</summary>
        protected override void OnActivated() {
            base.OnActivated();
            CloneObjectAction.Items.Clear();
            ITypeInfo typeInfo = ((ObjectView)View).ObjectTypeInfo;
            CloneObjectAction.Items.Add(new ChoiceActionItem(typeInfo.FullName, typeInfo.Name, typeInfo.Type));
            CloneObjectAction.Enabled["HasCurrentObject"] = View.CurrentObject != null;
        }
        protected virtual void CloneObject(SingleChoiceActionExecuteEventArgs args) {
            object source = View.CurrentObject;
            Type targetType = (args.SelectedChoiceActionItem != null ? args.SelectedChoiceActionItem.Data as Type : null) ?? source.GetType();
            IObjectSpace objectSpace = Application.CreateObjectSpace();
            object clone = new Cloner().CloneTo(source, targetType, objectSpace);
            args.ShowViewParameters.CreatedView = Application.CreateDetailView(objectSpace, clone);
        }
    }
    /// <summary>Copies the writable visible members that both types have, except the key.</summary>
    public class Cloner {
        public virtual object CloneTo(object source, Type targetType, IObjectSpace objectSpace) {
            object target = objectSpace.CreateObject(targetType);
            ITypeInfo sourceInfo = objectSpace.TypesInfo.FindTypeInfo(source.GetType());
            ITypeInfo targetInfo = objectSpace.TypesInfo.FindTypeInfo(targetType);
            IMemberInfo targetKey = targetInfo.KeyMember;
            foreach(IMemberInfo member in sourceInfo.Members.Where(m => m.IsVisible)) {
                IMemberInfo targetMember = targetInfo.FindMember(member.Name);
                if(targetMember == null || targetMember.IsReadOnly || targetMember == targetKey || targetMember.MemberType != member.MemberType) continue;
                targetMember.SetValue(target, member.GetValue(source));
            }
            return target;
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public static class MobileViewEditModeExtensions {
        /// <summary>A detail view's edit mode; other views only show.</summary>
        public static ViewEditMode GetViewEditMode(this View view) {
            var detailView = view as DetailView;
            return detailView != null ? detailView.ViewEditMode : ViewEditMode.View;
        }
    }
}

namespace DevExpress.ExpressApp.Dashboards {
    /// <summary>A stored dashboard: a title and the dashboard's XML.</summary>
    public interface IDashboardData {
        string Title { get; set; }
        string Content { get; set; }
        bool SynchronizeTitle { get; set; }
    }
    /// <summary>Model extension of class nodes: whether the class is offered as a dashboard data source.</summary>
    public interface IModelClassDashboardsVisibility {
        bool IsVisibleInDashboards { get; set; }
    }
    public abstract class VisibleInDashboardsIndicator {
        static VisibleInDashboardsIndicator instance;
        public static VisibleInDashboardsIndicator Instance { get { return instance; } }
        public static void SetInstance(VisibleInDashboardsIndicator indicator) { instance = indicator; }
        public abstract void GetIsVisibleInDashboards(ITypeInfo typeInfo, ref bool isVisible);
    }
    /// <summary>Reads IsVisibleInDashboards from the class node of the type in the model.</summary>
    public class VisibleInDashboardsModelIndicator : VisibleInDashboardsIndicator {
        readonly IModelApplication model;
        public VisibleInDashboardsModelIndicator(IModelApplication model) { this.model = model; }
        public override void GetIsVisibleInDashboards(ITypeInfo typeInfo, ref bool isVisible) {
            var modelClass = model.BOModel.FirstOrDefault(c => c.TypeInfo == typeInfo) as IModelClassDashboardsVisibility;
            if(modelClass != null) isVisible = modelClass.IsVisibleInDashboards;
        }
    }
    public class DashboardDataProvider {
        public XafApplication ContextApplication { get; set; }
    }
    /// <summary>Offers every persistent class, except dashboard data itself, as a dashboard data source.</summary>
    public class DashboardsClassNodesGenerator : ModelNodesGeneratorUpdater<ModelBOModelClassNodesGenerator> {
        public DashboardsClassNodesGenerator(ModuleBase module) { Module = module; }
        public ModuleBase Module { get; private set; }
        public override void UpdateNode(ModelNode node) {
            foreach(ModelNode classNode in node.Nodes) {
                var visibility = classNode as IModelClassDashboardsVisibility;
                ITypeInfo typeInfo = ((IModelClass)classNode).TypeInfo;
                if(visibility != null && typeInfo != null) {
                    visibility.IsVisibleInDashboards = !typeof(IDashboardData).IsAssignableFrom(typeInfo.Type) && !typeInfo.IsInterface;
                }
            }
        }
    }
    /// <summary>Names the list view of the dashboard data class after dashboards.</summary>
    public class DashboardsViewsNodesGenerator : ModelNodesGeneratorUpdater<ModelViewsNodesGenerator> {
        public DashboardsViewsNodesGenerator(ModuleBase module) { Module = module; }
        public ModuleBase Module { get; private set; }
        public override void UpdateNode(ModelNode node) {
            foreach(IModelListView view in node.Nodes.OfType<IModelListView>()) {
                if(view.ModelClass != null && view.ModelClass.TypeInfo != null && typeof(IDashboardData).IsAssignableFrom(view.ModelClass.TypeInfo.Type)) {
                    view.Caption = "Dashboards";
                }
            }
        }
    }
    /// <summary>The model of this stand-in has no navigation node, so there is nothing to add.</summary>
    public class DashboardsNavigationNodeGenerator : ModelNodesGeneratorUpdater<ModelViewsNodesGenerator> {
        public DashboardsNavigationNodeGenerator(ModuleBase module) { Module = module; }
        public ModuleBase Module { get; private set; }
        public override void UpdateNode(ModelNode node) { }
    }
    public static class ModelDashboardNavigationItemDomainLogic { }
    public class DashboardNavigationController : WindowController { }
    /// <summary>Adds a dashboard of the current view's dashboard type and shows it.</summary>
    public partial class NewDashboardController : ViewController {
        public NewDashboardController() {
            TargetObjectType = typeof(IDashboardData);
            NewDashboardAction = new SimpleAction(this, "NewDashboard", "ObjectsCreation");
            NewDashboardAction.Caption = "New Dashboard";
            NewDashboardAction.Execute += (s, e) => {
                var creating = new ObjectCreatingEventArgs(View.ObjectSpace, ((ObjectView)View).ObjectTypeInfo.Type);
                ProcessObjectCreating(creating);
                if(creating.Cancel) return;
                var data = (IDashboardData)creating.ObjectSpace.CreateObject(creating.ObjectType);
                data.Title = "New Dashboard";
                data.SynchronizeTitle = true;
                e.ShowViewParameters.CreatedView = Application.CreateDetailView(View.ObjectSpace, data);
            };
        }
        public SimpleAction NewDashboardAction { get; private set; }
    }
    /// <summary>In a dashboard's detail view, the other controllers' actions are hidden.</summary>
    public class HideDetailViewActionsController : ViewController<DetailView> {
        const string Key = "HideDetailViewActionsController";
        public HideDetailViewActionsController() { TargetObjectType = typeof(IDashboardData); }
        protected override void OnActivated() {
            base.OnActivated();
            foreach(ActionBase action in Frame.Controllers.Values.Where(c => c != this).SelectMany(c => c.Actions)) action.Active[Key] = false;
        }
        protected override void OnDeactivated() {
            foreach(ActionBase action in Frame.Controllers.Values.Where(c => c != this).SelectMany(c => c.Actions)) action.Active.RemoveItem(Key);
            base.OnDeactivated();
        }
    }
}
