/*
 * Parameterless callback supplying an IDataServerSecurity; missing-XML-comment warnings are
 * silenced.
 */
#pragma warning disable 1591

namespace DevExpress.ExpressApp.Security.ClientServer {
    public delegate IDataServerSecurity QueryRequestSecurityStrategyHandler();
}
