/*
 * Supplies localized server security log messages from the ServerSecurityLogMessages resources in
 * this class's assembly, through a single shared instance.
 */
using System;
using DevExpress.ExpressApp.Localization;

namespace DevExpress.ExpressApp.Security
{
    public class ServerSecurityLogLocalizer : XafResourceLocalizer<ServerSecurityLogMessagesId>
    {
        /// <summary>
        /// Created once at type initialization; Active always returns this same instance.
        /// </summary>
        private static readonly ServerSecurityLogLocalizer localizer = new ServerSecurityLogLocalizer();

        protected override IXafResourceManagerParameters GetXafResourceManagerParameters()
        {
            return new XafResourceManagerParameters("ServerLog", "DevExpress.ExpressApp.Security.Resources.ServerSecurityLogMessages", String.Empty, typeof(ServerSecurityLogLocalizer).Assembly);
        }

        public static ServerSecurityLogLocalizer Active { get { return localizer; } }
    }
}
