/*
 * Plugs the XAF data server into WCF hosting. One service behavior sets the service instance mode
 * and attaches a shared error handler to every channel dispatcher. It also makes data-server
 * endpoints obtain their service objects from a supplied delegate instead of WCF's default
 * construction.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
    using System;
    using System.Collections.ObjectModel;
    using System.ServiceModel;
    using System.ServiceModel.Channels;
    using System.ServiceModel.Description;
    using System.ServiceModel.Dispatcher;

    class WcfServiceBehavior : IServiceBehavior {
        private readonly InstanceContextMode contextMode;
        private readonly Func<InstanceContext, Message, object> instanceProvider;
        private readonly WcfErrorHandler wcfErrorHandler;

        public WcfServiceBehavior(Func<InstanceContext, Message, object> instanceProvider, InstanceContextMode contextMode) {
            this.contextMode = contextMode;
            this.instanceProvider = instanceProvider;
            this.wcfErrorHandler = new WcfErrorHandler();
        }

        #region IServiceBehavior Members

        public void AddBindingParameters(ServiceDescription serviceDescription, ServiceHostBase serviceHostBase, Collection<ServiceEndpoint> endpoints, BindingParameterCollection bindingParameters) {
            // Instance context mode
            ServiceBehaviorAttribute serviceBehavior = serviceDescription.Behaviors.Find<ServiceBehaviorAttribute>();
            // This overwrites whatever InstanceContextMode the ServiceBehaviorAttribute already
            // carried, so the mode passed to the constructor is the one that takes effect.
            serviceBehavior.InstanceContextMode = contextMode;
        }

        public void ApplyDispatchBehavior(ServiceDescription serviceDescription, ServiceHostBase serviceHostBase) {
            // Error handler
            foreach (ChannelDispatcher channelDispatcher in serviceHostBase.ChannelDispatchers) {
                // The single WcfErrorHandler created in the constructor is added to every channel
                // dispatcher, so all dispatchers share one handler instance.
                channelDispatcher.ErrorHandlers.Add(wcfErrorHandler);
                
                // Instance provider
                foreach (EndpointDispatcher endpointDispatcher in channelDispatcher.Endpoints) {
                    // System endpoints, and endpoints whose service type does not implement
                    // IWcfXafDataServer, keep WCF's default instance provider. Each matching
                    // endpoint gets its own WcfInstanceProvider around the same delegate.
                    if(!endpointDispatcher.IsSystemEndpoint && typeof(IWcfXafDataServer).IsAssignableFrom(endpointDispatcher.DispatchRuntime.Type)) {
                        endpointDispatcher.DispatchRuntime.InstanceProvider = new WcfInstanceProvider(instanceProvider);
                    }
                }
            }
        }

        /// <summary>
        /// No checks are made here; the behavior accepts any service description.
        /// </summary>
        public void Validate(ServiceDescription serviceDescription, ServiceHostBase serviceHostBase) {
        }

        #endregion
    }
}
