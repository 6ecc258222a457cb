/*
 * WCF error handler that turns any exception into a fault message carrying an ExceptionDetail.
 * HandleError returns false, so the error is not marked as handled here.
 */
using System;
using System.ServiceModel.Dispatcher;
using System.ServiceModel.Description;
using System.ServiceModel;
using System.ServiceModel.Channels;

namespace DevExpress.ExpressApp.Security.ClientServer {
    internal class WcfErrorHandler : IErrorHandler {
        #region IErrorHandler Members

        public virtual bool HandleError(Exception error) {
            return false;
        }

        /// <summary>
        /// A FaultException&lt;ExceptionDetail&gt; is reused as it is. Any other exception is
        /// wrapped in an ExceptionDetail whose message becomes the fault reason. The resulting
        /// fault replaces the outgoing message with the same message version.
        /// </summary>
        public virtual void ProvideFault(Exception error, MessageVersion version, ref Message fault) {
            FaultException<ExceptionDetail> faultException = error as FaultException<ExceptionDetail>;
            if(faultException == null) {
                ExceptionDetail detail = new ExceptionDetail(error);
                faultException = new FaultException<ExceptionDetail>(detail, detail.Message);
            }
            MessageFault messageFault = faultException.CreateMessageFault();
            fault = Message.CreateMessage(version, messageFault, faultException.Action);
        }

        #endregion
    }
}
