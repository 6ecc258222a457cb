using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using System.Drawing;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base.General;
using DevExpress.Persistent.Base;

namespace DomainComponents.Common {
    [DomainComponent, XafDefaultProperty("Caption")]
    public interface IPersistentResource : IResource {
        string Caption { get; set; }
#if !SL
        new IList<IPersistentEvent> Events { get; }
#endif
        [ValueConverter(typeof(ColorToIntConverter))]
        Color Color { get; set; }
    }
}
