/*
 * Base event arguments for a data service operation; they carry the object space the operation
 * works with and a Completed event, which derived classes raise through OnCompleted and which
 * Dispose detaches.
 */
using System;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public abstract class DataServiceOperationEventArgs : EventArgs, IDisposable {
        protected void OnCompleted() {
            if(Completed != null)
                Completed(this, EventArgs.Empty);
        }
        public event EventHandler<EventArgs> Completed;
        public IObjectSpace ObjectSpace { get; protected set; }
        #region IDisposable Members
        public virtual void Dispose() {
            Completed = null;
        }
        #endregion
    }
}
