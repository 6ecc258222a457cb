// Stand-in for WCF Data Services 5 (System.Data.Services): service configuration, exceptions, request and stream-provider contracts.
using System;
using System.Collections.Generic;
using System.IO;

namespace System.Data.Services.Common {
    public enum DataServiceProtocolVersion { V1, V2, V3 }
}

namespace System.Data.Services.Client {
    /// <summary>Raised on the client side when the service answers a request with an error status.</summary>
    public class DataServiceClientException : InvalidOperationException {
        public DataServiceClientException(string message, int statusCode) : base(message) { StatusCode = statusCode; }
        public int StatusCode { get; private set; }
    }
}

namespace System.Data.Services {
    [Flags]
    public enum EntitySetRights { None = 0, ReadSingle = 1, ReadMultiple = 2, WriteAppend = 4, WriteReplace = 8, WriteDelete = 16, WriteMerge = 32, AllRead = 3, AllWrite = 60, All = 63 }
    [Flags]
    public enum ServiceOperationRights { None = 0, ReadSingle = 1, ReadMultiple = 2, AllRead = 3, All = 3, OverrideEntitySetRights = 4 }
    [Flags]
    public enum ServiceActionRights { None = 0, Invoke = 1 }
    public sealed class DataServiceBehavior {
        public DataServiceBehavior() { MaxProtocolVersion = Common.DataServiceProtocolVersion.V1; }
        public bool AcceptAnyAllRequests { get; set; }
        public bool AcceptProjectionRequests { get; set; }
        public bool AcceptCountRequests { get; set; }
        public bool AcceptReplaceFunctionInQuery { get; set; }
        public bool AcceptSpatialLiteralsInQuery { get; set; }
        public Common.DataServiceProtocolVersion MaxProtocolVersion { get; set; }
    }
    /// <summary>Access rules by entity set, service operation and action name; "*" stands for every name.</summary>
    public sealed class DataServiceConfiguration {
        readonly Dictionary<string, EntitySetRights> entitySetRights = new Dictionary<string, EntitySetRights>();
        readonly Dictionary<string, ServiceOperationRights> operationRights = new Dictionary<string, ServiceOperationRights>();
        readonly Dictionary<string, ServiceActionRights> actionRights = new Dictionary<string, ServiceActionRights>();
        public DataServiceConfiguration() { DataServiceBehavior = new DataServiceBehavior(); }
        public DataServiceBehavior DataServiceBehavior { get; private set; }
        public bool DisableValidationOnMetadataWrite { get; set; }
        public bool UseVerboseErrors { get; set; }
        public void SetEntitySetAccessRule(string name, EntitySetRights rights) { entitySetRights[name] = rights; }
        public void SetServiceOperationAccessRule(string name, ServiceOperationRights rights) { operationRights[name] = rights; }
        public void SetServiceActionAccessRule(string name, ServiceActionRights rights) { actionRights[name] = rights; }
        public EntitySetRights GetEntitySetRights(string name) { return Find(entitySetRights, name); }
        public ServiceOperationRights GetServiceOperationRights(string name) { return Find(operationRights, name); }
        public ServiceActionRights GetServiceActionRights(string name) { return Find(actionRights, name); }
        static T Find<T>(Dictionary<string, T> rules, string name) {
            T rights;
            if(rules.TryGetValue(name, out rights) || rules.TryGetValue("*", out rights)) return rights;
            return default(T);
        }
    }
    public class DataServiceException : InvalidOperationException {
        public DataServiceException(int statusCode, string message) : base(message) { StatusCode = statusCode; }
        public DataServiceException(int statusCode, string errorCode, string message, string messageXmlLang, Exception innerException)
            : base(message, innerException) {
            StatusCode = statusCode;
            ErrorCode = errorCode;
            MessageLanguage = messageXmlLang;
        }
        public int StatusCode { get; private set; }
        public string ErrorCode { get; private set; }
        public string MessageLanguage { get; private set; }
    }
    /// <summary>An exception on its way to the client; a handler may replace it.</summary>
    public class HandleExceptionArgs {
        public HandleExceptionArgs(Exception exception, int responseStatusCode) {
            Exception = exception;
            ResponseStatusCode = responseStatusCode;
        }
        public Exception Exception { get; set; }
        public int ResponseStatusCode { get; private set; }
        /// <summary>Annotations written with the error payload.</summary>
        public ICollection<Microsoft.Data.OData.ODataInstanceAnnotation> InstanceAnnotations { get; } = new List<Microsoft.Data.OData.ODataInstanceAnnotation>();
    }
    /// <summary>
    /// Keeps only the request address and the headers, the headers as a string dictionary (an empty
    /// one when null is given), where WCF Data Services exposes a WebHeaderCollection along with
    /// the request method and the response headers.
    /// </summary>
    public sealed class DataServiceOperationContext {
        public DataServiceOperationContext(Uri absoluteRequestUri, IDictionary<string, string> requestHeaders) {
            AbsoluteRequestUri = absoluteRequestUri;
            RequestHeaders = requestHeaders ?? new Dictionary<string, string>();
        }
        public Uri AbsoluteRequestUri { get; private set; }
        public IDictionary<string, string> RequestHeaders { get; private set; }
    }
    public sealed class ProcessRequestArgs {
        public ProcessRequestArgs(DataServiceOperationContext operationContext) { OperationContext = operationContext; }
        public DataServiceOperationContext OperationContext { get; private set; }
        public Uri RequestUri { get { return OperationContext.AbsoluteRequestUri; } }
    }
}

namespace System.Data.Services.Providers {
    /// <summary>
    /// Carries only a name, while in WCF Data Services a ResourceProperty is built from a name, a
    /// property kind and a resource type.
    /// </summary>
    public sealed class ResourceProperty {
        public ResourceProperty(string name) { Name = name; }
        public string Name { get; private set; }
    }
    public interface IDataServiceStreamProvider {
        int StreamBufferSize { get; }
        void DeleteStream(object entity, DataServiceOperationContext operationContext);
        Stream GetReadStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext);
        Uri GetReadStreamUri(object entity, DataServiceOperationContext operationContext);
        string GetStreamContentType(object entity, DataServiceOperationContext operationContext);
        string GetStreamETag(object entity, DataServiceOperationContext operationContext);
        Stream GetWriteStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext);
        string ResolveType(string entitySetName, DataServiceOperationContext operationContext);
    }
    /// <summary>Adds named streams: several stream properties per entity.</summary>
    public interface IDataServiceStreamProvider2 : IDataServiceStreamProvider {
        Stream GetReadStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext);
        Uri GetReadStreamUri(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext);
        string GetStreamContentType(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext);
        string GetStreamETag(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext);
        Stream GetWriteStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext);
    }
}
