// Stand-in for the design-time and serialization attributes of the outside web-controls library (they only mark members).
using System;

namespace System.ComponentModel {
    /// <summary>The property is taken over when a theme's auto-format is applied.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Class)]
    public sealed class AutoFormatEnableAttribute : Attribute {
        public AutoFormatEnableAttribute() { }
        public AutoFormatEnableAttribute(bool enable) { Enable = enable; }
        public bool Enable { get; private set; } = true;
    }
    /// <summary>Names the documentation entry of a member ("Type,Member").</summary>
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false)]
    public sealed class DXDescriptionAttribute : DescriptionAttribute {
        public DXDescriptionAttribute(string key) : base(key) { Key = key; }
        public string Key { get; private set; }
    }
}

namespace DevExpress.Web {
    /// <summary>The property is left alone when a theme's auto-format is applied.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Class)]
    public sealed class AutoFormatDisableAttribute : Attribute { }


    /// <summary>The property holds a URL that an auto-format rewrites relative to the theme.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class AutoFormatUrlPropertyAttribute : Attribute { }

    /// <summary>Whether the control shows in the toolbox.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class DXWebToolboxItemAttribute : Attribute {
        public DXWebToolboxItemAttribute(bool visible) { Visible = visible; }
        public bool Visible { get; private set; }
    }
}

namespace DevExpress.Utils.Serializing {
    /// <summary>The property is written by the layout serializer.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class XtraSerializablePropertyAttribute : Attribute {
        public XtraSerializablePropertyAttribute() { }
        public XtraSerializablePropertyAttribute(int order) { Order = order; }
        public int Order { get; private set; }
        public XtraSerializablePropertyAttribute(XtraSerializationVisibility visibility) { Visibility = visibility; }
        public XtraSerializablePropertyAttribute(XtraSerializationFlags flags) { Flags = flags; }
        public XtraSerializablePropertyAttribute(XtraSerializationVisibility visibility, XtraSerializationFlags flags) { Visibility = visibility; Flags = flags; }
        public XtraSerializablePropertyAttribute(XtraSerializationVisibility visibility, bool useCreateItem, bool useFindItem, bool clearCollection) {
            Visibility = visibility; UseCreateItem = useCreateItem; UseFindItem = useFindItem; ClearCollection = clearCollection;
        }
        public bool UseCreateItem { get; private set; }
        public bool UseFindItem { get; private set; }
        public bool ClearCollection { get; private set; }
        public XtraSerializationVisibility Visibility { get; private set; }
        public XtraSerializationFlags Flags { get; private set; }
    }
}

namespace DevExpress.Utils.Design {
    /// <summary>Links a class to a documentation topic.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class DXDocumentationProviderAttribute : Attribute {
        public DXDocumentationProviderAttribute(string title, string topic) { Title = title; Topic = topic; }
        public string Title { get; private set; }
        public string Topic { get; private set; }
    }
}
