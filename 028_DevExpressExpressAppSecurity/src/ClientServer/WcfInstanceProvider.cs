/*
 * WCF instance provider that delegates the creation of service instances to a supplied function of
 * the instance context and the incoming message. It disposes each instance on release when the
 * instance implements IDisposable.
 */
using System;
using System.ServiceModel.Dispatcher;
using System.ServiceModel;
using System.ServiceModel.Configuration;
using System.ServiceModel.Description;
using System.ServiceModel.Channels;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class WcfInstanceProvider : IInstanceProvider {
        private Func<InstanceContext, Message, object> instanceProvider;
        public WcfInstanceProvider(Func<InstanceContext, Message, object> instanceProvider) {
            Guard.ArgumentNotNull(instanceProvider, "instanceProvider");
            this.instanceProvider = instanceProvider;
        }
        #region IInstanceProvider Members

        public object GetInstance(InstanceContext instanceContext) {
            // Only the overload that takes the message is supported, because the factory needs the
            // incoming message.
            throw new NotSupportedException();
        }

        public object GetInstance(InstanceContext instanceContext, Message message) {
            return instanceProvider(instanceContext, message);
        }

        /// <summary>
        /// Instances that do not implement IDisposable are simply left for collection.
        /// </summary>
        public void ReleaseInstance(InstanceContext instanceContext, object instance) {
            IDisposable disposable = instance as IDisposable;
            if(disposable != null) {
                disposable.Dispose();
            }
        }
        #endregion
    }
}
