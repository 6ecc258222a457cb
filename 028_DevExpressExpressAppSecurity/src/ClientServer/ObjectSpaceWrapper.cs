/*
 * An XPO object space whose disposal first clears its session through SetSession(null) and only
 * then runs the base disposal, so the base cleanup runs with no session attached.
 */
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.DC.Xpo;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.ClientServer {
    internal class ObjectSpaceWrapper : XPObjectSpace {
        public ObjectSpaceWrapper(ITypesInfo typesInfo, XpoTypeInfoSource xpoTypeInfoSource, CreateUnitOfWorkHandler createUnitOfWorkDelegate) : base(typesInfo, xpoTypeInfoSource, createUnitOfWorkDelegate) { }
        public override void Dispose() {
            SetSession(null);
            base.Dispose();
        }
    }
}
