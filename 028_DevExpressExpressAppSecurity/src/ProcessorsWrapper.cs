/*
 * Routes a permission request to the processor registered for its exact runtime type in a shared
 * dictionary. This gives processors one entry point through which they can hand nested requests on
 * to other processors.
 */
using System;
using System.Collections.Generic;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    internal class ProcessorsWrapper : IPermissionRequestProcessor {
        /// <summary>
        /// Held by reference, so entries added to the dictionary after construction are visible to
        /// later lookups.
        /// </summary>
        private Dictionary<Type, IPermissionRequestProcessor> processors;
        public ProcessorsWrapper(Dictionary<Type, IPermissionRequestProcessor> processors) {
            Guard.ArgumentNotNull(processors, "processors");
            this.processors = processors;
        }
        public bool IsGranted(IPermissionRequest permissionRequest) {
            Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
            IPermissionRequestProcessor processor;
            // The lookup uses GetType, so a subclass of a registered request type is not matched.
            // An unregistered type raises KeyNotFoundException with its full name in the message.
            if(!processors.TryGetValue(permissionRequest.GetType(), out processor)) {
                string message = string.Format("The request processor for '{0}' is not found.", permissionRequest.GetType().FullName);
                throw new KeyNotFoundException(message);
            }
            return processor.IsGranted(permissionRequest);
        }
    }
}
