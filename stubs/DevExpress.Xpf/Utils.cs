// Stand-in for the outside library's argument checks (DevExpress.Utils.Guard): one source, linked into each fragment assembly that calls it (010 with its scheduler stand-in, 004, 054); internal there, so that parts seeing DevExpress.ExpressApp.Utils.Guard too stay unambiguous.
using System;

namespace DevExpress.Utils {
    internal static class Guard {
        public static void ArgumentNotNull(object value, string name) {
            if(value == null) throw new ArgumentNullException(name);
        }
    }
}
