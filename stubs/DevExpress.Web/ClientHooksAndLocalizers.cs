// Stand-in for the web controls' members that the framework's web dashboards module 012 uses: the client-object script hook and callback-error hook of ASPxWebControl, the per-control active localizer and the web dashboard's localizer.
using System;
using System.Collections.Generic;
using System.Text;
using System.Web;
using DevExpress.Utils.Localization;

namespace DevExpress.Web {
    public partial class ASPxWebControl {
        /// <summary>Script run after the client object named localVarName is made; a control adds its own lines (none here).</summary>
        protected virtual void GetCreateClientObjectPropertiesScript(StringBuilder scriptContainer, string localVarName, string clientName) { }
        /// <summary>A callback failed: its result becomes the server's last error message.</summary>
        protected virtual void RaiseCallbackError() {
            Exception lastError = HttpContext.Current != null ? HttpContext.Current.Server.GetLastError() : null;
            if(lastError != null) callbackResult = lastError.Message;
        }
    }
}

namespace DevExpress.Web.Localization {
    /// <summary>The active localizer of a web control's strings; the default comes from the factory (none when it is null).</summary>
    public class ASPxActiveLocalizerProvider<T> : ActiveLocalizerProvider<T> where T : struct {
        public ASPxActiveLocalizerProvider(Func<XtraLocalizer<T>> createDefaultLocalizer)
            : base(createDefaultLocalizer != null ? createDefaultLocalizer() : null) { }
    }
}

namespace DevExpress.DashboardWeb.Localization {
    /// <summary>The web dashboard's built-in texts: those the client UI is sent (LocalizationInitializer).</summary>
    public class DashboardWebResLocalizer : XtraLocalizer<DashboardWebStringId> {
        protected override void PopulateStringTable() {
            Dictionary<string, string> texts = DevExpress.DashboardWeb.Designer.Native.LocalizationInitializer.GetLocalization();
            foreach(DashboardWebStringId id in Enum.GetValues(typeof(DashboardWebStringId))) {
                string text;
                if(texts.TryGetValue("DashboardStringId." + id, out text)) AddString(id, text);
            }
        }
    }
}
