/*
 * Parameterless callback that supplies an XPO data layer on demand.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
    public delegate Xpo.IDataLayer QueryDataLayerHandler();
}
