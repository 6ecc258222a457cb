/*
 * Hosts the secured XAF data server over WCF. The constructor overloads narrow to two paths. One
 * builds a single ThreadSafeDataLayer from a data store and shares it; the other takes
 * caller-supplied factories for the data layer and the server security. Both paths end in
 * Initialize, which stores the settings and installs WcfServiceBehavior with GetInstance as the
 * instance factory. When WCF needs a service object, GetInstance calls both factories and
 * GetInstanceCore chooses the logging server or the plain one.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
    using System;
    using System.ServiceModel;
    using System.ServiceModel.Channels;
    using DevExpress.Xpo;
    using DevExpress.Xpo.Metadata;
    using DevExpress.ExpressApp.MiddleTier;
    using DevExpress.ExpressApp.Xpo;
    using DevExpress.ExpressApp.Utils;

    public class WcfXafServiceHost : ServiceHost {
        private InstanceContextMode contextMode;
        private bool allowICommandChannelDoWithSecurityContext;
        private Func<IDataLayer> dataLayerProvider;
        private Func<IDataServerSecurity> dataServerSecurityProvider;

        /// <summary>
        /// This overload defaults to per-session instances and then follows the connection-string
        /// chain below.
        /// </summary>
        public WcfXafServiceHost(string connectionString, Func<IDataServerSecurity> dataServerSecurity) : this(connectionString, dataServerSecurity, InstanceContextMode.PerSession) { }

        /// <summary>
        /// The dictionary is taken from the XPO types info source before the chain moves on to the
        /// data-store constructors.
        /// </summary>
        public WcfXafServiceHost(string connectionString, Func<IDataServerSecurity> dataServerSecurity, InstanceContextMode contextMode) :
            this(connectionString, XpoTypesInfoHelper.GetXpoTypeInfoSource().XPDictionary, dataServerSecurity, contextMode) { }

        public WcfXafServiceHost(string connectionString, XPDictionary dictionary, Func<IDataServerSecurity> dataServerSecurity, InstanceContextMode contextMode) :
            this(XPObjectSpaceProvider.GetDataStoreProvider(connectionString, null, true), dictionary, dataServerSecurity, contextMode) { }

        public WcfXafServiceHost(IXpoDataStoreProvider dataStoreProvider, XPDictionary dictionary, Func<IDataServerSecurity> dataServerSecurity, InstanceContextMode contextMode) :
            this(dataStoreProvider, dictionary, dataServerSecurity, contextMode, typeof(WcfSecuredServer)) { }

        /// <summary>
        /// On the data-store path, no WCF base addresses are given and
        /// allowICommandChannelDoWithSecurityContext is always false.
        /// </summary>
        public WcfXafServiceHost(IXpoDataStoreProvider dataStoreProvider, XPDictionary dictionary, Func<IDataServerSecurity> dataServerSecurity, InstanceContextMode contextMode, Type serviceType) :
            base(serviceType, new Uri[0]) {
            IDisposable[] disposableObjects;
            // One data layer is created per host. The lambda below returns that same instance on
            // every call, so every service object this host creates shares it.
            ThreadSafeDataLayer threadSafeDataLayer = new ThreadSafeDataLayer(dictionary, dataStoreProvider.CreateWorkingStore(out disposableObjects));
            Func<IDataLayer> dataLayerProvider = () => threadSafeDataLayer;
            Initialize(dataLayerProvider,
                dataServerSecurity,
                false,
                contextMode);
        }
        /// <summary>
        /// On the factory path, dataLayerProvider and dataServerSecurityProvider are invoked once
        /// for each service object WCF creates. They therefore decide whether service objects share
        /// a data layer.
        /// </summary>
        public WcfXafServiceHost(Func<IDataLayer> dataLayerProvider, Func<IDataServerSecurity> dataServerSecurityProvider, bool allowICommandChannelDoWithSecurityContext) :
            this(dataLayerProvider, dataServerSecurityProvider, allowICommandChannelDoWithSecurityContext, InstanceContextMode.PerSession, typeof(WcfSecuredServer)) { }

        public WcfXafServiceHost(Func<IDataLayer> dataLayerProvider, Func<IDataServerSecurity> dataServerSecurityProvider, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode) :
            this(dataLayerProvider, dataServerSecurityProvider, allowICommandChannelDoWithSecurityContext, contextMode, typeof(WcfSecuredServer)) { }

        /// <summary>
        /// This is the only overload that accepts base addresses. serviceType is the type WCF
        /// describes, while the objects actually handed to WCF come from GetInstanceCore.
        /// </summary>
        public WcfXafServiceHost(Func<IDataLayer> dataLayerProvider, Func<IDataServerSecurity> dataServerSecurityProvider, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode, Type serviceType, params Uri[] baseAddresses) :
            base(serviceType, baseAddresses) {
            Initialize(dataLayerProvider, dataServerSecurityProvider, allowICommandChannelDoWithSecurityContext, contextMode);
        }
        /// <summary>
        /// GetInstance reads these fields each time WCF asks for an instance, so they hold the
        /// constructor's values for the life of the host.
        /// </summary>
        private void Initialize(Func<IDataLayer> dataLayerProvider, Func<IDataServerSecurity> dataServerSecurityProvider, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode) {
            this.contextMode = contextMode;
            this.allowICommandChannelDoWithSecurityContext = allowICommandChannelDoWithSecurityContext;
            this.dataLayerProvider = dataLayerProvider;
            this.dataServerSecurityProvider = dataServerSecurityProvider;
            Description.Behaviors.Add(new WcfServiceBehavior(GetInstance, contextMode));
            // Only the endpoints already in the description at construction time get the
            // serializer setting. Endpoints added later do not pass through this loop.
            foreach(var endpoint in Description.Endpoints) {
                SetMaxItemsInObjectGraphAttribute.SetDataContractSerializerBehavior(endpoint.Contract);
            }
        }
        /// <summary>
        /// Passed to WcfServiceBehavior as its instance delegate. The instance context and message
        /// are forwarded, but the default GetInstanceCore does not use them.
        /// </summary>
        object GetInstance(InstanceContext instanceContext, Message message) {
            IDataLayer dataLayer = dataLayerProvider();
            IDataServerSecurity serverSecurity = dataServerSecurityProvider();
            return GetInstanceCore(instanceContext, message, dataLayer, serverSecurity, allowICommandChannelDoWithSecurityContext, contextMode);
        }
        /// <summary>
        /// Virtual, so a derived host can return a different server object. The default returns the
        /// logging server with Logger.Instance when LoggerHelper.CheckModeAndRegistryLogger returns
        /// true, and otherwise a plain WcfSecuredServer. Both are built from the same arguments.
        /// </summary>
        protected virtual object GetInstanceCore(InstanceContext instanceContext, Message message, IDataLayer dataLayer, IDataServerSecurity serverSecurity, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode) {
            if(LoggerHelper.CheckModeAndRegistryLogger()) {
                return new WcfSecuredServerLogger(dataLayer, serverSecurity, allowICommandChannelDoWithSecurityContext, contextMode, Logger.Instance);
            }
            return new WcfSecuredServer(dataLayer, serverSecurity, allowICommandChannelDoWithSecurityContext, contextMode);
        }
    }
}
