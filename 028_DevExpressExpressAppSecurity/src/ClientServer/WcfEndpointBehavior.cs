/*
 * WCF endpoint behavior that installs a WcfClientMessageInspector on the client runtime. It
 * exposes SetLogonParameter so callers can pass logon parameters to that inspector. The other
 * behavior hooks are left empty.
 */
using System;
using System.ServiceModel.Dispatcher;
using System.ServiceModel.Description;
using System.ServiceModel.Channels;
using System.ServiceModel;

namespace DevExpress.ExpressApp.Security.ClientServer {
    internal class WcfEndpointBehavior : IEndpointBehavior {
        private WcfClientMessageInspector inspector;
        /// <summary>
        /// Valid only after ApplyClientBehavior has created the inspector; before that, inspector
        /// is null.
        /// </summary>
        public void SetLogonParameter(Func<object> logonParameterProvider, bool onlyForNextRequest) {
            inspector.SetLogonParameters(logonParameterProvider, onlyForNextRequest);
        }
        #region IEndpointBehavior Members

        public void AddBindingParameters(System.ServiceModel.Description.ServiceEndpoint endpoint, System.ServiceModel.Channels.BindingParameterCollection bindingParameters) {
        }

        public void ApplyClientBehavior(System.ServiceModel.Description.ServiceEndpoint endpoint, System.ServiceModel.Dispatcher.ClientRuntime clientRuntime) {
            // A new inspector replaces the previous reference each time the behavior is applied.
            inspector = new WcfClientMessageInspector();
            clientRuntime.MessageInspectors.Add(inspector);
        }

        public void ApplyDispatchBehavior(System.ServiceModel.Description.ServiceEndpoint endpoint, EndpointDispatcher endpointDispatcher) {
        }

        public void Validate(System.ServiceModel.Description.ServiceEndpoint endpoint) {
        }
        #endregion
    }
}
