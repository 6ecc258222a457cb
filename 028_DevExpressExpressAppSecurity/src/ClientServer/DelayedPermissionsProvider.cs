/*
 * Holds a permission dictionary that stays null until a caller assigns it; the class adds no
 * loading logic of its own.
 */
using DevExpress.ExpressApp.Security.Strategy;
using DevExpress.Data.Filtering;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.ClientServer
{
    public class DelayedPermissionsProvider
    {
        public IPermissionDictionary Permissions { get; set; } = null;
    }
}
