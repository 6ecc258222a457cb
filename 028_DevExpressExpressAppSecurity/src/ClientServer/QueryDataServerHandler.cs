/*
 * Parameterless callback that supplies an IDataServer2 on demand.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
    public delegate IDataServer2 QueryDataServerHandler();
}
