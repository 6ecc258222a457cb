// Stand-in for the provider interfaces of WCF Data Services (System.Data.Services.Providers) that the mobile fragment 054 uses: the metadata provider's service key and the update provider that reads and writes members.
using System;
namespace System.Data.Services {
    public interface IUpdatable {
        object GetValue(object targetResource, string propertyName);
        void SetValue(object targetResource, string propertyName, object propertyValue);
    }
}

namespace System.Data.Services.Providers {
    /// <summary>The key under which a data service offers its metadata provider.</summary>
    public interface IDataServiceMetadataProvider {
        string ContainerName { get; }
    }
    public interface IDataServiceUpdateProvider : IUpdatable { }
    public interface IDataServiceUpdateProvider2 : IDataServiceUpdateProvider { }
}

namespace System.Data.Services {
    /// <summary>Marks a service operation as an action that is not bound to an entity.</summary>
    [AttributeUsage(AttributeTargets.Method)]
    public sealed class NonBindableActionAttribute : Attribute { }
}

namespace Microsoft.Data.OData {
    /// <summary>A value of an OData payload.</summary>
    public abstract class ODataValue { }
    public sealed class ODataPrimitiveValue : ODataValue {
        public ODataPrimitiveValue(object value) {
            if(value == null) throw new ArgumentNullException("value");
            Value = value;
        }
        public object Value { get; private set; }
    }
    /// <summary>A named annotation written beside an OData instance (e.g. an error).</summary>
    public sealed class ODataInstanceAnnotation {
        public ODataInstanceAnnotation(string name, ODataValue value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public ODataValue Value { get; private set; }
    }
}
