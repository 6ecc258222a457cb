// Stand-in for the Bootstrap controls' licence provider (built into 053's assembly). No licence exists: every request is refused.
using System;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapLicenseProvider : LicenseProvider {
        public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
            if(allowExceptions) throw new LicenseException(type, instance, "No licence for " + type.Name + ".");
            return null;
        }
    }
}

namespace DevExpress.Web.Bootstrap.Utils { internal static class UtilsNamespace { } }
namespace DevExpress.Web.Bootstrap.Jsonizers { internal static class JsonizersNamespace { } }
namespace DevExpress.Web.Bootstrap.Design { internal static class DesignNamespace { } }
