// Stand-in for the outside persistence library's OData V3 service base: a context over an object layer and a plain request pipeline.
using System;
using System.ComponentModel;
using System.Data.Services;
using System.Data.Services.Providers;
using System.IO;
using System.Reflection;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo {
    /// <summary>
    /// Serves persistent objects through an OData V3 request pipeline in this stub. XpoContext
    /// holds the container name, namespace name and object layer, and publishes a public property
    /// unless it is marked Browsable(false); XpoMetadata counts byte-array or Image properties as
    /// named streams. GetService hands out an XpoStreamProvider for either stream provider
    /// interface. It reads such a property as a read-only MemoryStream and gives 404 when the
    /// property holds no byte array, which includes an Image value; it gives 400 for a default
    /// stream and 405 for writes and deletes. ProcessRequest authenticates the caller, runs the
    /// operation on a new UnitOfWork and commits. Any exception is wrapped with its
    /// DataServiceException status code, or 500, passed to HandleException, and then args.Exception
    /// is thrown.
    /// </summary>
    public sealed class NamedStreamInfo {
        public NamedStreamInfo(Type entityType, string name) { EntityType = entityType; Name = name; }
        public Type EntityType { get; private set; }
        public string Name { get; private set; }
    }
    /// <summary>What the service publishes of the persistent classes.</summary>
    public sealed class XpoMetadata {
        /// <summary>A named stream is a byte-array or image property of the entity's class.</summary>
        public bool TryResolveNamedStream(Type entityType, ResourceProperty streamProperty, out NamedStreamInfo info) {
            info = null;
            PropertyInfo property = streamProperty == null ? null : entityType.GetProperty(streamProperty.Name);
            if(property == null) return false;
            if(property.PropertyType != typeof(byte[]) && !typeof(System.Drawing.Image).IsAssignableFrom(property.PropertyType)) return false;
            info = new NamedStreamInfo(entityType, property.Name);
            return true;
        }
    }
    public class XpoContext {
        public XpoContext(string containerName, string namespaceName, IObjectLayer objectLayer) {
            ContainerName = containerName;
            NamespaceName = namespaceName;
            ObjectLayer = objectLayer;
            Metadata = new XpoMetadata();
        }
        public string ContainerName { get; private set; }
        public string NamespaceName { get; private set; }
        public IObjectLayer ObjectLayer { get; private set; }
        public XpoMetadata Metadata { get; private set; }
        /// <summary>Public properties are published unless marked Browsable(false).</summary>
        public virtual bool ShowProperty(Type classType, string name) {
            PropertyInfo property = classType.GetProperty(name);
            if(property == null) return false;
            var browsable = (BrowsableAttribute)Attribute.GetCustomAttribute(property, typeof(BrowsableAttribute));
            return browsable == null || browsable.Browsable;
        }
        public virtual string GetStreamContentType(object entity, string propertyName) {
            return "application/octet-stream";
        }
        /// <summary>A member's values go through its converter when the member names one.</summary>
        public virtual bool UseValueConverter(XPMemberInfo memberInfo) {
            return memberInfo.FindAttributeInfo(typeof(DevExpress.Persistent.Base.ValueConverterAttribute)) != null;
        }
    }
    /// <summary>Reads an entity's byte-array stream properties.</summary>
    public class XpoStreamProvider : IDataServiceStreamProvider2 {
        readonly XpoContext context;
        public XpoStreamProvider(XpoContext context) { this.context = context; }
        public int StreamBufferSize { get { return 64 * 1024; } }
        static byte[] ReadBytes(object entity, string name) {
            PropertyInfo property = entity.GetType().GetProperty(name);
            return property == null ? null : property.GetValue(entity, null) as byte[];
        }
        public Stream GetReadStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
            byte[] bytes = ReadBytes(entity, streamProperty.Name);
            if(bytes == null) throw new DataServiceException(404, "The stream is empty.");
            return new MemoryStream(bytes, false);
        }
        public Uri GetReadStreamUri(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext) { return null; }
        public string GetStreamContentType(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext) {
            return context.GetStreamContentType(entity, streamProperty.Name);
        }
        public string GetStreamETag(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext) { return null; }
        public Stream GetWriteStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
            throw new DataServiceException(405, "Writing streams is not supported.");
        }
        public void DeleteStream(object entity, DataServiceOperationContext operationContext) {
            throw new DataServiceException(405, "Deleting streams is not supported.");
        }
        public Stream GetReadStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
            throw new DataServiceException(400, "The entity has no default stream.");
        }
        public Uri GetReadStreamUri(object entity, DataServiceOperationContext operationContext) { return null; }
        public string GetStreamContentType(object entity, DataServiceOperationContext operationContext) { return null; }
        public string GetStreamETag(object entity, DataServiceOperationContext operationContext) { return null; }
        public Stream GetWriteStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
            throw new DataServiceException(405, "Writing streams is not supported.");
        }
        public string ResolveType(string entitySetName, DataServiceOperationContext operationContext) { return entitySetName; }
    }
    /// <summary>The service: each request is authenticated, run on its own unit of work, and its failure handed to HandleException.</summary>
    public class XpoDataServiceV3 : IServiceProvider {
        public XpoDataServiceV3(XpoContext context) { Context = context; }
        public XpoContext Context { get; private set; }
        public object CurrentDataSource { get { return Context; } }
        public UnitOfWork GetSession() { return GetSessionCore(Context.ObjectLayer); }
        protected virtual UnitOfWork GetSessionCore(IObjectLayer objectLayer) { return new UnitOfWork(objectLayer); }
        protected virtual void HandleException(HandleExceptionArgs args) { }
        /// <summary>Without a security system every caller is let in as an anonymous user.</summary>
        public virtual object Authenticate(ProcessRequestArgs args) { return "Anonymous"; }
        public virtual object GetService(Type serviceType) {
            if(serviceType == typeof(IDataServiceStreamProvider2) || serviceType == typeof(IDataServiceStreamProvider)) return new XpoStreamProvider(Context);
            return null;
        }
        public object ProcessRequest(ProcessRequestArgs args, Func<UnitOfWork, object> operation) {
            try {
                if(Authenticate(args) == null) throw new DataServiceException(401, "Authentication failed");
                UnitOfWork session = GetSession();
                object result = operation(session);
                session.CommitChanges();
                return result;
            }
            catch(Exception e) {
                var handleArgs = new HandleExceptionArgs(e, e is DataServiceException ? ((DataServiceException)e).StatusCode : 500);
                HandleException(handleArgs);
                throw handleArgs.Exception;
            }
        }
    }
}
