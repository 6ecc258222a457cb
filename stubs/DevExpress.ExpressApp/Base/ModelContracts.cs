// Stand-in for the outside framework's base model node contracts, enums and node generators that 021's model interfaces build on.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp {
    public enum ViewType { Any, DetailView, ListView, DashboardView }
    public enum Nesting { Any, Root, Nested }
    /// <summary>Lets a subscriber handle an exception instead of the default handling.</summary>
    public class CustomHandleExceptionEventArgs : HandledEventArgs {
        public CustomHandleExceptionEventArgs(Exception exception) { Exception = exception; }
        public Exception Exception { get; private set; }
    }
}

namespace DevExpress.ExpressApp.Actions {
    public enum SelectionDependencyType { Independent, RequireSingleObject, RequireMultipleObjects }
    public enum TargetObjectsCriteriaMode { TrueAtLeastForOne, TrueForAll }
    public enum DefaultItemMode { FirstActiveItem, LastExecutedItem }
}

namespace DevExpress.ExpressApp.Templates {
    public enum ActionItemPaintStyle { Default, Caption, Image, CaptionAndImage }
    public enum ImageMode { UseActionImage, UseItemImage }
}

namespace DevExpress.ExpressApp.Templates.ActionContainers {
    public enum ItemsDisplayStyle { Default, LargeIcons, List }
}

namespace DevExpress.ExpressApp.Model {
    public interface IModelToolTip {
        [Localizable(true)]
        string ToolTip { get; set; }
    }
    [KeyProperty("Id")]
    public interface IModelLayoutElement : IModelNode {
        string Id { get; set; }
    }
    public interface IModelViewItem : IModelNode {
        string Id { get; set; }
        [Localizable(true)]
        string Caption { get; set; }
    }
    public interface IModelMemberViewItem : IModelViewItem {
        string PropertyName { get; set; }
    }
    public interface IModelBandedColumn : IModelNode {
        string Id { get; set; }
    }
    /// <summary>A business class in the model; TypeInfo is set by the BOModel generator.</summary>
    public interface IModelClass : IModelNode {
        string Name { get; }
        [Localizable(true)]
        string Caption { get; set; }
        ITypeInfo TypeInfo { get; }
    }
    public interface IModelController : IModelNode {
        string Name { get; set; }
    }
    public interface IModelControllers : IModelNode, IModelList<IModelController> { }
    public interface IModelActions : IModelNode { }
    public interface IModelChoiceActionItems : IModelNode { }
    public interface IModelDisableReasons : IModelNode { }
    public interface IModelActionContainer : IModelNode {
        string Id { get; set; }
    }
    public interface IModelOptions : IModelNode { }
    public interface IModelSchemaModules : IModelNode { }
    public interface IModelTemplates : IModelNode { }
    public interface IModelRegisteredViewItems : IModelNode { }
    public interface IModelImageSource : IModelNode { }
    public interface IModelImageSources : IModelNode, IModelList<IModelImageSource> { }
    public interface IModelView : IModelNode {
        string Id { get; set; }
        [Localizable(true)]
        string Caption { get; set; }
    }
    public interface IModelObjectView : IModelView {
        IModelClass ModelClass { get; set; }
    }
    public interface IModelDetailView : IModelObjectView { }
    public interface IModelListView : IModelObjectView { }
    [ModelNodesGenerator(typeof(ModelViewsNodesGenerator))]
    public interface IModelViews : IModelNode, IModelList<IModelView> { }
    /// <summary>Texts that code looks up by group path and item name.</summary>
    public interface IModelLocalization : IModelNode, IModelList<IModelLocalizationGroup> { }
    public interface IModelLocalizationGroup : IModelNode { }
    public interface IModelLocalizationItem : IModelNode {
        [Localizable(true)]
        string Value { get; set; }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    public interface IModelNavigationItem : DevExpress.ExpressApp.Model.IModelNode { }
}

namespace DevExpress.ExpressApp.Model.DomainLogics {
    public class ModelVirtualTreeParentLogic { }
    public class ModelVirtualTreeChildrenProvider { }
    public class ModelBandsLayoutChildrenVisibilityCalculator { }
    /// <summary>Computed values of class nodes.</summary>
    [DomainLogic(typeof(IModelClass))]
    public static class ModelClassLogic {
        public static string Get_Name(IModelClass modelClass) {
            return modelClass.TypeInfo != null ? modelClass.TypeInfo.FullName : ((ModelNode)modelClass).Id;
        }
        /// <summary>The DisplayName attribute, else the class name split into words.</summary>
        public static string Get_Caption(IModelClass modelClass) {
            ITypeInfo typeInfo = modelClass.TypeInfo;
            if(typeInfo == null) return ((ModelNode)modelClass).Id;
            var displayName = typeInfo.FindAttribute<DisplayNameAttribute>();
            if(displayName != null) return displayName.DisplayName;
            return CaptionFromName(typeInfo.Name);
        }
        public static string CaptionFromName(string name) {
            var result = new System.Text.StringBuilder();
            for(int i = 0; i < name.Length; i++) {
                if(i > 0 && char.IsUpper(name[i]) && !char.IsUpper(name[i - 1])) result.Append(' ');
                result.Append(name[i]);
            }
            return result.ToString();
        }
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    public class ModelReadOnlyCalculator { }
    /// <summary>Fills a node's children when the model is made.</summary>
    public abstract class ModelNodesGeneratorBase {
        public void GenerateNodes(ModelNode node, ModelNodesGeneratorUpdaters updaters) {
            GenerateNodesCore(node);
            if(updaters != null) {
                foreach(IModelNodesGeneratorUpdater updater in updaters) {
                    if(updater.GeneratorType.IsInstanceOfType(this)) updater.UpdateNode(node);
                }
            }
        }
        protected abstract void GenerateNodesCore(ModelNode node);
    }
    public interface IModelNodesGeneratorUpdater {
        Type GeneratorType { get; }
        void UpdateNode(ModelNode node);
    }
    /// <summary>Changes what a generator of type TGenerator has made.</summary>
    public abstract class ModelNodesGeneratorUpdater<TGenerator> : IModelNodesGeneratorUpdater where TGenerator : ModelNodesGeneratorBase {
        public Type GeneratorType { get { return typeof(TGenerator); } }
        public abstract void UpdateNode(ModelNode node);
    }
    public sealed class ModelNodesGeneratorUpdaters : IEnumerable<IModelNodesGeneratorUpdater> {
        readonly List<IModelNodesGeneratorUpdater> updaters = new List<IModelNodesGeneratorUpdater>();
        public void Add(IModelNodesGeneratorUpdater updater) { updaters.Add(updater); }
        public IEnumerator<IModelNodesGeneratorUpdater> GetEnumerator() { return updaters.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return updaters.GetEnumerator(); }
    }
    /// <summary>Makes the model of an application: the root node, then each child node whose interface names a generator.</summary>
    public static class ModelApplicationCreator {
        public static ModelApplicationBase CreateModel(Type applicationInterface, ModelInterfaceExtenders extenders, ModelNodesGeneratorUpdaters updaters) {
            ModelNodeFactory.RegisterDomainLogic(typeof(DevExpress.ExpressApp.Model.DomainLogics.ModelClassLogic));
            ModelApplicationBase root = ModelNodeFactory.CreateApplication(applicationInterface, extenders);
            // Generated parents first: Views are made from the BOModel classes.
            var properties = applicationInterface.GetProperties()
                .Where(p => ModelNode.IsChildNodeProperty(p) && p.PropertyType.IsDefined(typeof(ModelNodesGeneratorAttribute), true))
                .OrderBy(p => typeof(IModelViews).IsAssignableFrom(p.PropertyType) ? 1 : 0);
            foreach(var property in properties) {
                var attribute = (ModelNodesGeneratorAttribute)property.PropertyType.GetCustomAttributes(typeof(ModelNodesGeneratorAttribute), true)[0];
                var generator = (ModelNodesGeneratorBase)Activator.CreateInstance(attribute.GeneratorType);
                generator.GenerateNodes((ModelNode)property.GetValue(root, null), updaters);
            }
            return root;
        }
    }
}

namespace DevExpress.ExpressApp.Model.NodeGenerators {
    /// <summary>Adds a class node for each entity type registered in the types info.</summary>
    public class ModelBOModelClassNodesGenerator : ModelNodesGeneratorBase {
        protected override void GenerateNodesCore(ModelNode node) {
            foreach(ITypeInfo typeInfo in XafTypesInfo.Instance.PersistentTypes) {
                if(node.GetNode(typeInfo.FullName) != null) continue;
                ModelNode classNode = node.AddNode(typeof(IModelClass), typeInfo.FullName);
                classNode.SetValue("TypeInfo", typeInfo);
            }
        }
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    /// <summary>Adds a detail view and a list view node for each class of the BOModel node.</summary>
    public class ModelViewsNodesGenerator : ModelNodesGeneratorBase {
        protected override void GenerateNodesCore(ModelNode node) {
            var boModel = node.Root != null ? (ModelNode)node.Root.GetNode("BOModel") : null;
            if(boModel == null) return;
            foreach(ModelNode classNode in boModel.Nodes) {
                var modelClass = (IModelClass)classNode;
                string name = modelClass.TypeInfo != null ? modelClass.TypeInfo.Name : classNode.Id;
                AddView(node, typeof(IModelDetailView), name + "_DetailView", modelClass);
                AddView(node, typeof(IModelListView), name + "_ListView", modelClass);
            }
        }
        static void AddView(ModelNode views, Type viewType, string id, IModelClass modelClass) {
            if(views.GetNode(id) != null) return;
            var view = (IModelObjectView)views.AddNode(viewType, id);
            view.ModelClass = modelClass;
        }
    }
}
