// Stand-in for the outside framework's model, persistence and toolbox attributes: each keeps the values it is given for readers of the metadata.
using System;
using System.ComponentModel;

namespace DevExpress.Utils {
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ToolboxTabNameAttribute : Attribute {
        public ToolboxTabNameAttribute(string tabName) { TabName = tabName; }
        public string TabName { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class DXToolboxItemAttribute : Attribute {
        public DXToolboxItemAttribute(bool visible) { Visible = visible; }
        public bool Visible { get; private set; }
    }
}

namespace DevExpress {
    /// <summary>Leaves a member out of the generated help; in the root namespace, so every DevExpress.* file sees it without a using.</summary>
    [AttributeUsage(AttributeTargets.All)]
    public sealed class DXHelpExcludeAttribute : Attribute {
        public DXHelpExcludeAttribute(bool exclude) { Exclude = exclude; }
        public bool Exclude { get; private set; }
    }
}

namespace DevExpress.Persistent.Base {
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false)]
    public sealed class ImageNameAttribute : Attribute {
        public ImageNameAttribute(string imageName) { ImageName = imageName; }
        public string ImageName { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class DataSourcePropertyAttribute : Attribute {
        /// <summary>
        /// Only the path of the list property is kept here; the framework's attribute also has
        /// constructors that take a mode and a criteria string for when that property returns null,
        /// and this stub has neither.
        /// </summary>
        public DataSourcePropertyAttribute(string dataSourceProperty) { DataSourceProperty = dataSourceProperty; }
        public string DataSourceProperty { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Class)]
    public sealed class DisplayPropertyAttribute : Attribute {
        public DisplayPropertyAttribute(string propertyName) { PropertyName = propertyName; }
        public string PropertyName { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class CriteriaOptionsAttribute : Attribute {
        public CriteriaOptionsAttribute(string objectTypeMemberName) { ObjectTypeMemberName = objectTypeMemberName; }
        public string ObjectTypeMemberName { get; private set; }
    }
    /// <summary>The member that stands for an object in captions and lookups.</summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public sealed class XafDefaultPropertyAttribute : Attribute {
        public XafDefaultPropertyAttribute(string name) { Name = name; }
        public string Name { get; private set; }
    }
    [AttributeUsage(AttributeTargets.All)]
    public sealed class XafDisplayNameAttribute : DisplayNameAttribute {
        public XafDisplayNameAttribute(string displayName) : base(displayName) { }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Class)]
    public sealed class EditorAliasAttribute : Attribute {
        public EditorAliasAttribute(string alias) { Alias = alias; }
        public string Alias { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class FieldSizeAttribute : Attribute {
        public const int Unlimited = -1;
        public const int DefaultStringMappingFieldSize = 100;
        public FieldSizeAttribute(int size) { Size = size; }
        public int Size { get; private set; }
    }
    /// <summary>Names the converter between a member's value and its stored form.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class ValueConverterAttribute : Attribute {
        public ValueConverterAttribute(Type converterType) { ConverterType = converterType; }
        public Type ConverterType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public sealed class DefaultListViewOptionsAttribute : Attribute {
        /// <summary>
        /// Only the edit flag and the new-row position are taken here; the framework's attribute
        /// also has a constructor that takes a master-detail mode, which this stub lacks.
        /// </summary>
        public DefaultListViewOptionsAttribute(bool allowEdit, NewItemRowPosition newItemRowPosition) {
            AllowEdit = allowEdit;
            NewItemRowPosition = newItemRowPosition;
        }
        public bool AllowEdit { get; private set; }
        public NewItemRowPosition NewItemRowPosition { get; private set; }
    }
    public enum NewItemRowPosition { None, Top, Bottom }
    /// <summary>Tells the object validator to skip one kind of issue on the member.</summary>
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = true)]
    public sealed class ObjectValidatorIgnoreIssueAttribute : Attribute {
        public ObjectValidatorIgnoreIssueAttribute(params Type[] issueTypes) { IssueTypes = issueTypes; }
        public Type[] IssueTypes { get; private set; }
    }
    /// <summary>Issue kind: a large member that is loaded with its object instead of on demand.</summary>
    public sealed class ObjectValidatorLargeNonDelayedMember {
        public ObjectValidatorLargeNonDelayedMember(string memberName) { MemberName = memberName; }
        public string MemberName { get; private set; }
    }
    /// <summary>Marks a converter that a data service must not apply.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class DisableInDataServiceAttribute : Attribute { }
}

namespace DevExpress.ExpressApp.DC {
    /// <summary>Marks an interface as a domain component that the framework makes a persistent class for.</summary>
    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Class)]
    public sealed class DomainComponentAttribute : Attribute { }
}

namespace DevExpress.ExpressApp.Model {
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class RequiredAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class OmitDefaultGenerationAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Property)]
    public sealed class ModelReadOnlyAttribute : Attribute {
        public ModelReadOnlyAttribute(Type calculatorType) { CalculatorType = calculatorType; }
        public Type CalculatorType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelNodesGeneratorAttribute : Attribute {
        public ModelNodesGeneratorAttribute(Type generatorType) { GeneratorType = generatorType; }
        public Type GeneratorType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class KeyPropertyAttribute : Attribute {
        public KeyPropertyAttribute(string propertyName) { PropertyName = propertyName; }
        public string PropertyName { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelAbstractClassAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelHideLinksAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelHidePropertiesAttribute : Attribute {
        public ModelHidePropertiesAttribute(params string[] propertyNames) { PropertyNames = propertyNames; }
        public string[] PropertyNames { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class ModelRefreshTreeNodeAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelVirtualTreeAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelVirtualTreeParentAttribute : Attribute {
        public ModelVirtualTreeParentAttribute(Type logicType) { LogicType = logicType; }
        public Type LogicType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelVirtualTreeGetChildrenAttribute : Attribute {
        public ModelVirtualTreeGetChildrenAttribute(Type providerType) { ProviderType = providerType; }
        public Type ProviderType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelVirtualTreeHideChildrenAttribute : Attribute {
        public ModelVirtualTreeHideChildrenAttribute(Type calculatorType) { CalculatorType = calculatorType; }
        public Type CalculatorType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface, AllowMultiple = true)]
    public sealed class ModelVirtualTreeDragDropItemAttribute : Attribute {
        public ModelVirtualTreeDragDropItemAttribute(params Type[] itemTypes) { ItemTypes = itemTypes; }
        public Type[] ItemTypes { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface, AllowMultiple = true)]
    public sealed class ModelVirtualTreeAddItemAttribute : Attribute {
        public ModelVirtualTreeAddItemAttribute(Type parentType, Type itemType) { ParentType = parentType; ItemType = itemType; }
        public Type ParentType { get; private set; }
        public Type ItemType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ModelVirtualTreeDisplayPropertiesAttribute : Attribute {
        public ModelVirtualTreeDisplayPropertiesAttribute(params string[] propertyNames) { PropertyNames = propertyNames; }
        public string[] PropertyNames { get; private set; }
    }
}
