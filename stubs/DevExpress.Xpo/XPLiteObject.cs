// Stand-in for XPO's XPLiteObject (a persistent object without a generated key), as 020's gwClientes uses it.
namespace DevExpress.Xpo
{
    public abstract class XPLiteObject : XPBaseObject
    {
        protected XPLiteObject() : base(null) { }
        protected XPLiteObject(Session session) : base(session) { }
    }
}
