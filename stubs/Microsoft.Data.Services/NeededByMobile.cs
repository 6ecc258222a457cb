// Stand-in for the provider interfaces of WCF Data Services (System.Data.Services.Providers) that the mobile fragment 054 uses: the metadata provider's service key and the update provider that reads and writes members.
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
