/*
 * Client-side WCF message inspector that attaches logon parameters to outgoing requests.
 * SetLogonParameters stores a provider delegate. Before each send, the provider is called and its
 * value is added as a "LogonParameters" message header. In one-shot mode the provider is dropped
 * after the first send.
 */
using System;
using System.ServiceModel.Dispatcher;
using System.ServiceModel.Description;
using System.ServiceModel;
using System.ServiceModel.Channels;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security.ClientServer {
    internal class WcfClientMessageInspector : IClientMessageInspector {
        /// <summary>
        /// When true, the provider is cleared after the next request that carries the header.
        /// </summary>
        private bool onlyForNextRequest;
        private Func<object> logonParametersProvider;
        public void SetLogonParameters(Func<object> logonParametersProvider, bool onlyForNextRequest) {
            Guard.ArgumentNotNull(logonParametersProvider, "logonParametersProvider");
            this.onlyForNextRequest = onlyForNextRequest;
            this.logonParametersProvider = logonParametersProvider;
        }
        #region IClientMessageInspector Members

        public void AfterReceiveReply(ref Message reply, object correlationState) {
        }

        /// <summary>
        /// Does nothing until a provider has been set. The provider is called once per outgoing
        /// message, so the header value can change between requests. Returns null because no
        /// correlation state is needed.
        /// </summary>
        public object BeforeSendRequest(ref Message request, IClientChannel channel) {
            if(logonParametersProvider != null) {
                object logonParameters = logonParametersProvider();
                request.Headers.Add(MessageHeader.CreateHeader("LogonParameters", "http://tempuri.org", logonParameters));
                if(onlyForNextRequest) {
                    logonParametersProvider = null;
                }
            }
            return null;
        }

        #endregion
    }
}
