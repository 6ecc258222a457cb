/*
 * Registers two named handlers, each a string-to-string function that ignores its argument, into a
 * caller-supplied dictionary; Dictionary.Add throws if either key is already present.
 */
using System.Collections.Generic;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public sealed class BootstrapCustomWebResourceHandlerProvider : ICustomWebResourceHandlerProvider {
        void ICustomWebResourceHandlerProvider.RegisterCustomWebResourceHandlers(Dictionary<string, Function<string, string>> handlers) {
            handlers.Add("BootstrapMode", GetBootstrapModeResourceDelegate());
            handlers.Add("CheckReferences", GetCheckReferencesResourceDelegate());
        }
        static Function<string, string> GetBootstrapModeResourceDelegate() {
            return (p) => BootstrapRenderUtils.BootstrapMode.ToString();
        }
        static Function<string, string> GetCheckReferencesResourceDelegate() {
            // || binds tighter than ?:, so if either setting is true the result is "true"; if both
            // are false it is an empty string.
            return p => DevExpress.Web.Internal.ConfigurationSettings.CheckReferencesToExternalScripts || DevExpress.Web.ASPxWebControl.GlobalCheckReferencesToExternalScripts ? "true" : "";
        }
    }
}
