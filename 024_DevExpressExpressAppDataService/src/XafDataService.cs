/*
 * Exposes an XAF application as an OData V3 WCF Data Service built on XPO. XafDataService creates
 * or receives the application and wraps it in XafDataServiceContext, which takes its XPO object
 * layer from one object space made at construction. Every session the service asks for comes from
 * a new object space, which is kept for disposal. With XAF security set, each request logs off,
 * copies Basic credentials from the Authorization header into the logon parameters and logs on
 * again. Failures become HTTP status errors, and named-stream ETags are computed by the context
 * through a stream-provider wrapper.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Services;
using System.Data.Services.Common;
using System.Data.Services.Providers;
using System.ServiceModel.Activation;
using System.Web;
using System.ServiceModel.Web;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Validation;
using DevExpress.ExpressApp.DC;
using System.Reflection;
using DevExpress.Xpo.Exceptions;
using System.IO;
namespace DevExpress.ExpressApp.DataService {
	[AspNetCompatibilityRequirements(RequirementsMode = AspNetCompatibilityRequirementsMode.Allowed)]
	public class XafDataService<T> : XpoDataServiceV3, IDisposable where T : XafApplication {
		/// <summary>
		/// A static constructor of a generic class runs once per closed type T, so this value
		/// manager setting is made before the first use of each XafDataService&lt;T&gt;.
		/// </summary>
		static XafDataService() {
			ValueManager.ValueManagerType = typeof(WcfInstanceContextValueManager<>).GetGenericTypeDefinition();
		}
		/// <summary>
		/// Setup runs before CheckCompatibility. Activator.CreateInstance&lt;T&gt; needs T to have
		/// a public parameterless constructor and throws otherwise.
		/// </summary>
		public static T CreateApplication() {
			T xafApplication = Activator.CreateInstance<T>();
			xafApplication.Setup();
			xafApplication.CheckCompatibility();
			return xafApplication;
		}
		/// <summary>
		/// Each service built this way gets its own new application instance.
		/// </summary>
		public XafDataService() : this(CreateApplication()) { }
		/// <summary>
		/// Holds the object spaces created by GetSessionCore until Dispose releases them.
		/// </summary>
		private List<IDisposable> objectsToDispose = new List<IDisposable>();
		/// <summary>
		/// The LoggedOn handler is removed again in Dispose.
		/// </summary>
		public XafDataService(XafApplication application) : base(new XafDataServiceContext("XafDataServiceService", "XafDataService", application)) {
			application.LoggedOn += Application_LoggedOn;
			
		}
		/// <summary>
		/// After a logon, WriteLogonParameters runs only when security is configured and the logon
		/// parameters are not null.
		/// </summary>
		void Application_LoggedOn(object sender, LogonEventArgs e) {
			if(Application.Security != null) {
				var logonParameters = Application.Security.LogonParameters;
				if(logonParameters != null) {
					WriteLogonParameters(logonParameters);
				}
			}			
		}
		/// <summary>
		/// The object space is registered for disposal before the type check, so even a rejected
		/// non-XPO space is released by Dispose.
		/// </summary>
		protected override UnitOfWork GetSessionCore(IObjectLayer objectLayer) {
			var session = Application.CreateObjectSpace();
			objectsToDispose.Add(session);
			if(!(session is XPObjectSpace)) {
				throw new InvalidOperationException("Only XPO-based applications are supported. Make sure the first ObjectSpace provider in XafApplication.ObjectSpaceProviders is XPObjectSpaceProvider");
			}
			var unitOfWork = (UnitOfWork)((XPObjectSpace)session).Session;
			return unitOfWork;
		}
		/// <summary>
		/// With no header, the parameters stay unchanged. A header with any scheme other than Basic
		/// gives 401. A Basic header fills only AuthenticationStandardLogonParameters, and any
		/// parse failure becomes 401 "Incorrect Authorization header".
		/// </summary>
		protected virtual void ReadLogonParameters(object logonParameters) {
			string authorization = ReadRequestHeader("Authorization");
			if(!String.IsNullOrEmpty(authorization)) {
				if(authorization.StartsWith("Basic")) {
					AuthenticationStandardLogonParameters auth = logonParameters as AuthenticationStandardLogonParameters;
					if(auth != null) {
						try {
							string login;
							string password;
							BasicAuthenticationHelper.ParseBasicAuthorizationHeader(authorization, out login, out password);
							auth.UserName = login;
							auth.Password = password;
						}
						catch {
							throw new DataServiceException(401, "Incorrect Authorization header");
						}
					}
				}
				else {
					throw new DataServiceException(401, "Unsupported Authorization method");
				}
			}
		}
		/// <summary>
		/// Reads through HttpContext.Current, which is set only when the service runs with ASP.NET
		/// compatibility, as the class attribute allows.
		/// </summary>
		protected virtual string ReadRequestHeader(string header) {
			return HttpContext.Current.Request.Headers[header];
		}
		protected virtual void WriteResponseHeader(string header, string data) {
			HttpContext.Current.Response.Headers[header] = data;
		}
		/// <summary>
		/// Empty by default; it runs from Application_LoggedOn after each logon with non-null
		/// parameters.
		/// </summary>
		protected virtual void WriteLogonParameters(object logonParameters) {
				
		}
		/// <summary>
		/// The base handler runs first. A security exception becomes 403 with its message. Any
		/// other exception that is not a DataServiceException is wrapped, using the status code
		/// both as the number and as the error code text: for status 500 this gives
		/// DataServiceException(500, "500", message, "en", inner). A 401 response also gets
		/// WWW-Authenticate set from DefaultAuthenticationMethod.
		/// </summary>
		protected override void HandleException(HandleExceptionArgs args) {
			base.HandleException(args);
			if(args.Exception is ObjectLayerSecurityException) {
				args.Exception = new DataServiceException(403, args.Exception.Message);
			}			
			if(!(args.Exception is DataServiceException)) {
				args.Exception = new DataServiceException(args.ResponseStatusCode, args.ResponseStatusCode.ToString(),
				                                           args.Exception.Message, "en", args.Exception);
			}
			if(args.ResponseStatusCode == 401) {
				WebOperationContext.Current.OutgoingResponse.Headers.Add("WWW-Authenticate", DefaultAuthenticationMethod);
			}
		}
		/// <summary>
		/// Every entity set, service operation and service action is opened to all callers, so
		/// these rules control no access. Verbose errors are switched on only while a debugger is
		/// attached.
		/// </summary>
		public static void  InitializeService(DataServiceConfiguration config) {
			config.SetEntitySetAccessRule("*", EntitySetRights.All);
			config.DataServiceBehavior.AcceptAnyAllRequests = true;
			config.SetServiceOperationAccessRule("*", ServiceOperationRights.All);
			config.SetServiceActionAccessRule("*", ServiceActionRights.Invoke);
			config.DataServiceBehavior.MaxProtocolVersion = DataServiceProtocolVersion.V3;
			config.DataServiceBehavior.AcceptProjectionRequests = true;
			config.DataServiceBehavior.AcceptCountRequests = true;
			config.DataServiceBehavior.AcceptReplaceFunctionInQuery = true;
			config.DataServiceBehavior.AcceptSpatialLiteralsInQuery = true;
			config.DisableValidationOnMetadataWrite = true;
			config.SetServiceActionAccessRule("*", ServiceActionRights.Invoke);
			config.SetServiceOperationAccessRule("*", ServiceOperationRights.All);
			if(System.Diagnostics.Debugger.IsAttached) {
				config.UseVerboseErrors = true;
			}
		}
		/// <summary>
		/// With XAF security, a request is authenticated by logging the application on from that
		/// request's headers; otherwise the base class decides.
		/// </summary>
		public override object Authenticate(ProcessRequestArgs args) {
			if(Application.Security != null) {
				return AuthenticateApplication();
			}
			else {
				return base.Authenticate(args);
			}
		}
		/// <summary>
		/// Turns a failed logon (a null result) into a 401 error, which HandleException then
		/// answers with a WWW-Authenticate header.
		/// </summary>
		public void AuthenticateDataRequest() {
			if(AuthenticateApplication() == null) {
				throw new DataServiceException(401, "Autentication is failed");
			}
		}
		/// <summary>
		/// Expects Application.Security to be set. The LogOff comes first so that a user logged on
		/// by an earlier request does not remain. Any exception from Logon is swallowed and
		/// reported as null. On success it returns UserId, or an empty Guid when UserId is null, so
		/// a successful logon never looks like a failure.
		/// </summary>
		public object AuthenticateApplication() {
			Application.LogOff();			
			var logonParameters = Application.Security.LogonParameters;
			if(logonParameters != null) {
				ReadLogonParameters(logonParameters);
			}
			try {
				Application.Logon();
				return (Application.Security.UserId ?? new Guid());
			}
			catch {
				return null;
			}
		}
		/// <summary>
		/// Only IDataServiceStreamProvider2 is wrapped; the wrapper gets the base provider and the
		/// current data source as an XafDataServiceContext. Every other service type comes from the
		/// base.
		/// </summary>
		public override object GetService(Type serviceType) {			
				if (serviceType == typeof(IDataServiceStreamProvider2)) {
					return new DataServiceStreamProviderWrapper(CurrentDataSource as XafDataServiceContext, (IDataServiceStreamProvider2)base.GetService(typeof(IDataServiceStreamProvider2)));
				}
				return base.GetService(serviceType);			
		}
		/// <summary>
		/// Reads the application through the context and casts it to T.
		/// </summary>
		protected T Application { get { return (T)((XafDataServiceContext)Context).Application; } }
		/// <summary>
		/// Value for the WWW-Authenticate header added to 401 responses.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		protected virtual string DefaultAuthenticationMethod {
			get {
				return "Basic";
			}
		}
		/// <summary>
		/// Iterates over a copy of the list, and each object space is passed to a SafeExecutor.
		/// LoggedOn is detached before the context is disposed, because disposing the context
		/// clears its application and Application would then be null.
		/// </summary>
		public virtual void Dispose() {
			var executor = new SafeExecutor(this);
			foreach(var objectToDispose in new List<IDisposable>(objectsToDispose)) {
				executor.Dispose(objectToDispose);
			}
			objectsToDispose.Clear();
			if(Application != null) {
				Application.LoggedOn -= Application_LoggedOn;
			}
			((XafDataServiceContext)Context).Dispose();
		}
	}
	/// <summary>
	/// An XPO context that owns the XAF application and applies XAF type metadata to decide
	/// property visibility, stream content types and value converters.
	/// </summary>
	public class XafDataServiceContext : XpoContext, IDisposable {
		private XafApplication xafApplication;
		public XafDataServiceContext(string containerName, string namespaceName, XafApplication xafApplication) : base(containerName, namespaceName, GetObjectLayer(xafApplication)) {
			this.xafApplication = xafApplication;
		}
		/// <summary>
		/// Static because it runs before the base constructor. The object space it creates lives as
		/// long as the application and is disposed from the application's Disposed event.
		/// </summary>
		private static IObjectLayer GetObjectLayer(XafApplication xafApplication) {
			var xpObjectSpace = xafApplication.CreateObjectSpace() as XPObjectSpace;
			if (xpObjectSpace == null) {
				throw new InvalidOperationException("application.CreateObjectSpace() should return XPObjectSpace. Only XPObjectSpace is supported");
			}
			xafApplication.Disposed += delegate { xpObjectSpace.Dispose(); };
			return xpObjectSpace.Session.ObjectLayer;
		}
		/// <summary>
		/// A member that XAF marks visible is always shown, and OptimisticLockFieldInDataLayer is
		/// always shown; any other property is left to the base.
		/// </summary>
		public override bool ShowProperty(Type classType, string name) {
			ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(classType);
			IMemberInfo memberInfo = typeInfo.FindMember(name);
			if(memberInfo != null && memberInfo.IsVisible) {
				return true;
			}			
			if(name == "OptimisticLockFieldInDataLayer") {
				return true;
			}
			return base.ShowProperty(classType, name);
		}
		/// <summary>
		/// For IFileData, it also sets a Content-Disposition attachment header with the file name
		/// and takes the content type from that name. For an XPO object, the MIME type comes from
		/// the property's value; an empty result falls back to the base.
		/// </summary>
		public override string GetStreamContentType(object entity, string propertyName) {
			IFileData file = entity as IFileData;
			if(file != null) {
				OutgoingWebResponseContext response = WebOperationContext.Current.OutgoingResponse;
				response.Headers["Content-Disposition"] = "attachment; filename=" + file.FileName;
				return ContentTypeHelper.GetContentType(file.FileName);
			}
			XPBaseObject xpObject = entity as XPBaseObject;
			if(xpObject != null) {
				string mimeType = StreamHelper.GetMimeType(xpObject.GetMemberValue(propertyName));
				if(!string.IsNullOrEmpty(mimeType)) {
					return mimeType;
				}
			}
			return base.GetStreamContentType(entity, propertyName);
		}
		/// <summary>
		/// Called by DataServiceStreamProviderWrapper for named streams, using the XAF member that
		/// has the resolved property name.
		/// </summary>
		public string GetStreamETag(object entity, string propertyName) {
			ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(entity.GetType());
			return StreamHelper.GetStreamETag(entity, typeInfo.FindMember(propertyName));
		}
		public override bool UseValueConverter(XPMemberInfo memberInfo) {
			ValueConverterAttribute valueConverter = (ValueConverterAttribute)((XPTypeInfo)memberInfo).FindAttributeInfo(typeof(ValueConverterAttribute));
			if(valueConverter != null) {
				// A converter type marked with DisableInDataServiceAttribute makes this return
				// false; otherwise the base decides.
				DisableInDataServiceAttribute attribute = (DisableInDataServiceAttribute)Attribute.GetCustomAttribute(valueConverter.ConverterType, typeof(DisableInDataServiceAttribute));
				if(attribute != null) {
					return false;
				}
			}
			return base.UseValueConverter(memberInfo);
		}
		public XafApplication Application {
			get { return xafApplication; }
		}

		/// <summary>
		/// Nulling the field makes repeated calls do nothing. Disposing the application also
		/// disposes the object space created in GetObjectLayer.
		/// </summary>
		public void Dispose() {
			if(xafApplication != null) {
				xafApplication.Dispose();
				xafApplication = null;
			}
		}
	}
	/// <summary>
	/// Passes every member through to the base stream provider, except the named-stream
	/// GetStreamETag, which uses the XAF context.
	/// </summary>
	public class DataServiceStreamProviderWrapper : IDataServiceStreamProvider2, IDisposable {
		private IDataServiceStreamProvider2 dataServiceStreamProvider;
		private XafDataServiceContext dataServiceContext;
		public DataServiceStreamProviderWrapper(XafDataServiceContext dataServiceContext, IDataServiceStreamProvider2 baseStreamProvider) {
			this.dataServiceContext = dataServiceContext;
			dataServiceStreamProvider = baseStreamProvider;
		}
		int IDataServiceStreamProvider.StreamBufferSize {
			get { return ((IDataServiceStreamProvider)dataServiceStreamProvider).StreamBufferSize; }
		}

		void IDataServiceStreamProvider.DeleteStream(object entity, DataServiceOperationContext operationContext) {
			((IDataServiceStreamProvider)dataServiceStreamProvider).DeleteStream(entity, operationContext);
		}

		System.IO.Stream IDataServiceStreamProvider2.GetReadStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
			return dataServiceStreamProvider.GetReadStream(entity, streamProperty, etag, checkETagForEquality, operationContext);
		}

		System.IO.Stream IDataServiceStreamProvider.GetReadStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext) {
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).GetReadStream(entity, etag, checkETagForEquality, operationContext);
		}

		Uri IDataServiceStreamProvider2.GetReadStreamUri(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext) {
			return dataServiceStreamProvider.GetReadStreamUri(entity, streamProperty, operationContext);
		}

		Uri IDataServiceStreamProvider.GetReadStreamUri(object entity, DataServiceOperationContext operationContext) {
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).GetReadStreamUri(entity, operationContext);
		}

		string IDataServiceStreamProvider2.GetStreamContentType(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext) {
			return dataServiceStreamProvider.GetStreamContentType(entity, streamProperty, operationContext);
		}

		string IDataServiceStreamProvider.GetStreamContentType(object entity, DataServiceOperationContext operationContext)
		{
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).GetStreamContentType(entity, operationContext);
		}

		/// <summary>
		/// Resolves the stream property against the context metadata for the entity's runtime type;
		/// if it is not found, the request fails with 500.
		/// </summary>
		string IDataServiceStreamProvider2.GetStreamETag(object entity, ResourceProperty streamProperty, DataServiceOperationContext operationContext)
		{
			NamedStreamInfo info;
			if(!dataServiceContext.Metadata.TryResolveNamedStream(entity.GetType(), streamProperty, out info)) {
				throw new DataServiceException(500, string.Format("Cannot determine stream property for object of type '{0}'", entity.GetType()));
			}
			return dataServiceContext.GetStreamETag(entity, info.Name);
		}

		string IDataServiceStreamProvider.GetStreamETag(object entity, DataServiceOperationContext operationContext)
		{
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).GetStreamETag(entity, operationContext);
		}

		System.IO.Stream IDataServiceStreamProvider2.GetWriteStream(object entity, ResourceProperty streamProperty, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext)
		{
			return dataServiceStreamProvider.GetWriteStream(entity, streamProperty, etag, checkETagForEquality, operationContext);
		}

		System.IO.Stream IDataServiceStreamProvider.GetWriteStream(object entity, string etag, bool? checkETagForEquality, DataServiceOperationContext operationContext)
		{
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).GetWriteStream(entity, etag, checkETagForEquality, operationContext);
		}

		string IDataServiceStreamProvider.ResolveType(string entitySetName, DataServiceOperationContext operationContext)
		{
			return ((IDataServiceStreamProvider)dataServiceStreamProvider).ResolveType(entitySetName, operationContext);
		}
		/// <summary>
		/// Disposes the inner provider only when it is IDisposable. The context is not disposed
		/// here, because XafDataService owns it.
		/// </summary>
		public void Dispose() {
			if(dataServiceStreamProvider is IDisposable) {
				((IDisposable)dataServiceStreamProvider).Dispose();
			}
		}
	}
}
