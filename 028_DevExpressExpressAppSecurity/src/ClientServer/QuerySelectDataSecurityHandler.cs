/*
 * Callback returning an ISelectDataSecurity for a given IClientInfo; doc warnings silenced.
 */
#pragma warning disable 1591

namespace DevExpress.ExpressApp.Security.ClientServer {
    public delegate ISelectDataSecurity QuerySelectDataSecurityHandler(IClientInfo clientInfo);
}
