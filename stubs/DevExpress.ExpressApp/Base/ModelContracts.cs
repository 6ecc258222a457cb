// Stand-in for the outside framework's base model node contracts, enums and node generators that 021's model interfaces build on.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp {
    public enum ViewType { Any, DetailView, ListView, DashboardView }
    public enum CollectionSourceDataAccessMode { Client, Server, DataView, ServerView, InstantFeedback, InstantFeedbackView }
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
        IModelMember ModelMember { get; set; }
        IModelView View { get; set; }
        Type PropertyEditorType { get; set; }
        string DisplayFormat { get; set; }
        string EditMask { get; set; }
        [DefaultValue(true)]
        bool AllowEdit { get; set; }
        bool ImmediatePostData { get; set; }
        bool IsPassword { get; set; }
        [DefaultValue(1)]
        int RowCount { get; set; }
        int MaxLength { get; set; }
        string LookupProperty { get; set; }
        DevExpress.Persistent.Base.LookupEditorMode LookupEditorMode { get; set; }
        [DefaultValue(-1)]
        int Index { get; set; }
    }
    /// <summary>A member of a business class in the model.</summary>
    public interface IModelMember : IModelNode {
        string Name { get; set; }
        [Localizable(true)]
        string Caption { get; set; }
        DC.IMemberInfo MemberInfo { get; set; }
    }
    /// <summary>A column of a list view.</summary>
    public interface IModelColumn : IModelMemberViewItem {
        string FieldName { get; set; }
        [DefaultValue(-1)]
        int GroupIndex { get; set; }
        [DefaultValue(-1)]
        int SortIndex { get; set; }
        DevExpress.Data.ColumnSortOrder SortOrder { get; set; }
        int Width { get; set; }
    }
    [ModelNodesGenerator(typeof(NodeGenerators.ModelListViewColumnsNodesGenerator))]
    public interface IModelColumns : IModelNode, IModelList<IModelColumn> { }
    public interface IModelSortProperty : IModelNode {
        string PropertyName { get; set; }
        DevExpress.ExpressApp.Xpo.DB.SortingDirection Direction { get; set; }
    }
    public interface IModelSorting : IModelNode, IModelList<IModelSortProperty> { }
    public interface IModelDashboardView : IModelView { }
    public static class ModelColumnsExtensions {
        /// <summary>The columns with a non-negative Index, in Index order.</summary>
        public static IList<IModelColumn> GetVisibleColumns(this IModelColumns columns) {
            return columns.Where(c => c.Index >= 0).OrderBy(c => c.Index).ToList();
        }
    }
    public interface IModelViewItems : IModelNode, IModelList<IModelViewItem> { }
    public interface IModelStaticText : IModelViewItem {
        [Localizable(true)]
        string Text { get; set; }
    }
    public interface IModelStaticImage : IModelViewItem {
        string ImageName { get; set; }
    }
    public interface IModelPropertyEditor : IModelMemberViewItem { }
    /// <summary>Whether a model property is shown in the model editor for a node.</summary>
    public interface IModelIsVisible {
        bool IsVisible(IModelNode node, string propertyName);
    }
    /// <summary>An element of a view's layout tree (group, tabbed group or item).</summary>
    public interface IModelViewLayoutElement : IModelNode {
        string Id { get; set; }
        [DefaultValue(-1)]
        int Index { get; set; }
        double RelativeSize { get; set; }
    }
    [ModelNodesGenerator(typeof(NodeGenerators.ModelDetailViewLayoutNodesGenerator))]
    public interface IModelViewLayout : IModelNode, IModelList<IModelViewLayoutElement> { }
    /// <summary>The layout of a view split in two (a list and a detail part).</summary>
    public interface IModelSplitLayout : IModelNode {
        DevExpress.ExpressApp.Layout.FlowDirection Direction { get; set; }
        int SplitterPosition { get; set; }
    }
    public interface IModelLayoutItem : IModelViewLayoutElement {
        System.Drawing.Size MinSize { get; set; }
        System.Drawing.Size MaxSize { get; set; }
    }
    public interface IModelLayoutViewItem : IModelLayoutItem {
        IModelViewItem ViewItem { get; set; }
        bool? ShowCaption { get; set; }
    }
    public interface ISupportControlAlignment {
        DevExpress.ExpressApp.Editors.StaticHorizontalAlign HorizontalAlign { get; set; }
        DevExpress.ExpressApp.Editors.StaticVerticalAlign VerticalAlign { get; set; }
    }
    public interface IModelLayoutElementWithCaptionOptions {
        bool? ShowCaption { get; set; }
        DevExpress.Utils.Locations CaptionLocation { get; set; }
    }
    public interface IModelLayoutElementWithCaption {
        [Localizable(true)]
        string Caption { get; set; }
    }
    public interface IModelLayoutGroup : IModelViewLayoutElement, IModelList<IModelViewLayoutElement>, IModelLayoutElementWithCaption, ISupportControlAlignment {
        DevExpress.ExpressApp.Layout.FlowDirection Direction { get; set; }
        bool? ShowCaption { get; set; }
        string ImageName { get; set; }
        DevExpress.Utils.Locations CaptionLocation { get; set; }
    }
    public interface IModelTabbedGroup : IModelViewLayoutElement, IModelList<IModelLayoutGroup>, IModelLayoutElementWithCaption {
        DevExpress.Utils.Locations CaptionLocation { get; set; }
    }
    public interface IModelBandedColumn : IModelNode {
        string Id { get; set; }
    }
    /// <summary>A business class in the model; TypeInfo is set by the BOModel generator.</summary>
    public interface IModelClass : IModelNode {
        string Name { get; }
        [Localizable(true)]
        string ObjectCaptionFormat { get; set; }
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
    public interface IModelOptions : IModelNode {
        IModelLayoutManagerOptions LayoutManagerOptions { get; }
    }
    public interface IModelLayoutManagerOptions : IModelNode {
        DevExpress.Utils.Locations CaptionLocation { get; set; }
    }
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
    public interface IModelCompositeView : IModelObjectView {
        IModelViewItems Items { get; }
        IModelViewLayout Layout { get; }
    }
    public interface IModelDetailView : IModelCompositeView { }
    public interface IModelListView : IModelObjectView {
        IModelColumns Columns { get; }
        IModelSorting Sorting { get; }
        CollectionSourceDataAccessMode DataAccessMode { get; set; }
        IModelDetailView DetailView { get; set; }
    }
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

namespace DevExpress.ExpressApp.Model {
    using DevExpress.ExpressApp.Model.Core;
    /// <summary>Fills a node's children when the model is made.</summary>
    public abstract partial class ModelNodesGeneratorBase {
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
}

namespace DevExpress.ExpressApp.Model.Core {
    public class ModelReadOnlyCalculator { }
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
        /// <summary>
        /// Makes only a detail view and a list view for each class, whereas XAF's generator also
        /// adds a lookup list view (Name_LookupListView) for each class.
        /// </summary>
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

namespace DevExpress.Persistent.Base {
    public enum LookupEditorMode { Auto, AllItems, AllItemsWithSearch, Search }
}

namespace DevExpress.ExpressApp.Layout {
    public enum FlowDirection { Horizontal, Vertical }
}

namespace DevExpress.ExpressApp.Editors {
    public enum StaticHorizontalAlign { Default, Left, Center, Right, NotSet }
    public enum StaticVerticalAlign { Default, Top, Middle, Bottom, NotSet }
}

namespace DevExpress.ExpressApp.Model {
    /// <summary>Names the calculator (an IModelIsVisible) that decides whether the property is shown in the model editor.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Interface, AllowMultiple = false)]
    public sealed class ModelBrowsableAttribute : Attribute {
        public ModelBrowsableAttribute(Type visibilityCalculatorType) { VisibilityCalculatorType = visibilityCalculatorType; }
        public Type VisibilityCalculatorType { get; private set; }
    }
    /// <summary>The name a node type is stored under in model files.</summary>
    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Property)]
    public sealed class ModelPersistentNameAttribute : Attribute {
        public ModelPersistentNameAttribute(string name) { Name = name; }
        public string Name { get; private set; }
    }
    /// <summary>Under which parent node types a node of this type may be created in the model editor.</summary>
    [AttributeUsage(AttributeTargets.Interface, AllowMultiple = true)]
    public sealed class ModelVirtualTreeCreatableItemsFilterAttribute : Attribute {
        public ModelVirtualTreeCreatableItemsFilterAttribute(Type[] parentTypes) { ParentTypes = parentTypes; }
        public Type[] ParentTypes { get; private set; }
    }
    /// <summary>A node of this type may be created only below a node of the required type (or, when inverted, not below it).</summary>
    [AttributeUsage(AttributeTargets.Interface, AllowMultiple = true)]
    public sealed class ModelVirtualTreeCreatableItemsRequiredPathFilterAttribute : Attribute {
        public ModelVirtualTreeCreatableItemsRequiredPathFilterAttribute(Type requiredType, bool isRequired) { RequiredType = requiredType; IsRequired = isRequired; }
        public Type RequiredType { get; private set; }
        public bool IsRequired { get; private set; }
    }
}

namespace DevExpress.ExpressApp.Model.NodeGenerators {
    /// <summary>Adds a column for each visible member of the list view's class, in member order.</summary>
    public class ModelListViewColumnsNodesGenerator : ModelNodesGeneratorBase {
        protected override void GenerateNodesCore(ModelNode node) {
            var listView = node.Parent as IModelListView;
            if(listView == null || listView.ModelClass == null || listView.ModelClass.TypeInfo == null) return;
            int index = 0;
            foreach(IMemberInfo member in listView.ModelClass.TypeInfo.Members.Where(m => m.IsVisible)) {
                if(node.GetNode(member.Name) != null) continue;
                IModelColumn column = node.AddNode<IModelColumn>(member.Name);
                column.PropertyName = member.Name;
                column.FieldName = member.Name;
                column.Index = index++;
            }
        }
    }
}

namespace DevExpress.ExpressApp.Xpo.DB {
    /// <summary>The direction of a sort property of a list view (the mobile fragment names it Xpo.DB.SortingDirection from DevExpress.ExpressApp.*).</summary>
    public enum SortingDirection { Ascending, Descending }
}

namespace DevExpress.ExpressApp.Model.NodeGenerators {
    /// <summary>Adds a layout item for each item of a detail view, in item order.</summary>
    public class ModelDetailViewLayoutNodesGenerator : ModelNodesGeneratorBase {
        /// <summary>Whether the group made for collection members shows its caption.</summary>
        public static bool ShowCaptionForCollectionsGroup = true;
        /// <summary>
        /// Puts each view item straight under the layout node as a flat item and never reads
        /// ShowCaptionForCollectionsGroup, whereas XAF's generator nests items in groups and places
        /// collection members in a tabbed group.
        /// </summary>
        protected override void GenerateNodesCore(ModelNode node) {
            var detailView = node.Parent as IModelCompositeView;
            if(detailView == null || detailView.Items == null) return;
            int index = 0;
            foreach(IModelViewItem item in detailView.Items) {
                if(node.GetNode(item.Id) != null) continue;
                IModelLayoutViewItem layoutItem = node.AddNode<IModelLayoutViewItem>(item.Id);
                layoutItem.ViewItem = item;
                layoutItem.Index = index++;
            }
        }
    }
}
