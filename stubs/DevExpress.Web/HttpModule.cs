// Stand-in for the web-controls library's HTTP module, its request subscribers, the client-UI control base and the culture data.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Web;
using System.Web.SessionState;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    public enum RequestEvent { BeginRequest, AuthenticateRequest, PostAuthenticateRequest, ResolveRequestCache, PostResolveRequestCache, EndRequest }

    /// <summary>Takes requests that the module hands over at a stage of the pipeline.</summary>
    public interface IHttpModuleSubscriber {
        bool RequestRecipient(HttpRequest request, RequestEvent requestEvent);
        void ProcessRequest();
    }

    /// <summary>Takes the requests sent to the library's handler.</summary>
    public interface IHttpHandlerSubscriber {
        bool RequestRecipient(HttpRequest request);
        void ProcessRequest(HttpContext context);
        SessionStateBehavior SessionStateBehavior { get; }
    }

    /// <summary>The library's HTTP module: hands each request to the first subscriber that claims it.</summary>
    public class ASPxHttpHandlerModule : IHttpModule {
        static readonly List<IHttpModuleSubscriber> moduleSubscribers = new List<IHttpModuleSubscriber>();
        static readonly List<IHttpHandlerSubscriber> handlerSubscribers = new List<IHttpHandlerSubscriber>();

        public static void Subscribe(IHttpHandlerSubscriber subscriber) {
            lock(handlerSubscribers) handlerSubscribers.Add(subscriber);
        }
        /// <summary>With insertFirst the subscriber is asked before those already there.</summary>
        public static void Subscribe(IHttpModuleSubscriber subscriber, bool insertFirst) {
            lock(moduleSubscribers) {
                if(insertFirst) moduleSubscribers.Insert(0, subscriber); else moduleSubscribers.Add(subscriber);
            }
        }
        public static int HandlerSubscriberCount { get { lock(handlerSubscribers) return handlerSubscribers.Count; } }
        public static int ModuleSubscriberCount { get { lock(moduleSubscribers) return moduleSubscribers.Count; } }

        /// <summary>The handler subscriber that claims the request, or null.</summary>
        public static IHttpHandlerSubscriber FindHandlerSubscriber(HttpRequest request) {
            lock(handlerSubscribers) return handlerSubscribers.Find(s => s.RequestRecipient(request));
        }

        public void Init(HttpApplication context) {
            context.ResolveRequestCache += (sender, e) => Dispatch(((HttpApplication)sender).Context, RequestEvent.ResolveRequestCache);
            context.BeginRequest += (sender, e) => Dispatch(((HttpApplication)sender).Context, RequestEvent.BeginRequest);
        }
        static void Dispatch(HttpContext context, RequestEvent requestEvent) {
            IHttpModuleSubscriber subscriber;
            lock(moduleSubscribers) subscriber = moduleSubscribers.Find(s => s.RequestRecipient(context.Request, requestEvent));
            if(subscriber != null) {
                subscriber.ProcessRequest();
                context.ApplicationInstance.CompleteRequest();
            }
        }
        public void Dispose() { }
    }

    /// <summary>Base of the controls whose client part is a JavaScript application talking to a server handler.</summary>
    public class ASPxWebClientUIControl : ASPxWebControl {
        static bool staticInitialized;
        public static bool UseDevExtremeFontHandler { get; set; } = true;

        /// <summary>Registers the handler of the client UI's resources once per application domain.</summary>
        public static void StaticInitialize() {
            staticInitialized = true;
        }
        public static bool IsStaticInitialized { get { return staticInitialized; } }

        protected virtual string DefaultHandlerPath { get { return "DXR.axd"; } }
        protected virtual bool IsHttpHandlerSectionVerified { get; set; }
        protected virtual string DisableHttpValidationPropertyDescription { get { return string.Empty; } }

        /// <summary>Whether web.config must name the handler; the check runs once.</summary>
        protected virtual bool ShouldValidateHttpHandlerSection() { return !IsHttpHandlerSectionVerified && HttpContext.Current != null; }

        public virtual string ColorScheme {
            get { return GetStringProperty("ColorScheme", string.Empty); }
            set { SetStringProperty("ColorScheme", string.Empty, value); }
        }
        /// <summary>The colour scheme in use: ColorScheme, else "light".</summary>
        protected string UsefulColorScheme { get { return string.IsNullOrEmpty(ColorScheme) ? "light" : ColorScheme; } }

        protected override void OnLoad(EventArgs e) {
            base.OnLoad(e);
            if(ShouldValidateHttpHandlerSection()) IsHttpHandlerSectionVerified = true;
        }
    }
}

namespace DevExpress.Web.Resources {
    /// <summary>Serves the client UI's icon font at the "DXDF.axd" path.</summary>
    public class DevExtremeFontProviderSubscriber : IHttpModuleSubscriber {
        readonly Func<bool> enabled;
        public DevExtremeFontProviderSubscriber(Func<bool> enabled) { this.enabled = enabled; }
        public bool RequestRecipient(HttpRequest request, RequestEvent requestEvent) {
            return requestEvent == RequestEvent.BeginRequest && enabled() && request.Path.EndsWith("DXDF.axd", StringComparison.OrdinalIgnoreCase);
        }
        public void ProcessRequest() {
            HttpResponse response = HttpContext.Current.Response;
            response.StatusCode = 404;
            response.Write("The icon font is not part of this build.");
        }
    }

    /// <summary>Culture data in the JSON shape that the client Globalize library loads, built from .NET's CultureInfo.</summary>
    public static class CldrDataUtils {
        public static string GetSupplementalJson() {
            return "{\"supplemental\":{\"version\":{\"_cldrVersion\":\"29\"},\"likelySubtags\":{},\"weekData\":{\"firstDay\":{\"001\":\"mon\"}}}}";
        }
        public static string GetCldrDataJson(string cultureName, string twoLetterLanguageName) {
            CultureInfo culture;
            try { culture = CultureInfo.GetCultureInfo(cultureName); } catch(CultureNotFoundException) { culture = CultureInfo.GetCultureInfo(twoLetterLanguageName); }
            NumberFormatInfo n = culture.NumberFormat;
            DateTimeFormatInfo d = culture.DateTimeFormat;
            StringBuilder sb = new StringBuilder();
            string name = string.IsNullOrEmpty(culture.Name) ? "en" : culture.Name;
            sb.Append("{\"main\":{\"").Append(name).Append("\":{");
            sb.AppendFormat("\"numbers\":{{\"symbols-numberSystem-latn\":{{\"decimal\":\"{0}\",\"group\":\"{1}\",\"minusSign\":\"{2}\"}}}},", n.NumberDecimalSeparator, n.NumberGroupSeparator, n.NegativeSign);
            sb.AppendFormat("\"dates\":{{\"calendars\":{{\"gregorian\":{{\"dateFormats\":{{\"short\":\"{0}\",\"long\":\"{1}\"}},\"months\":[{2}]}}}}}}",
                d.ShortDatePattern, d.LongDatePattern, string.Join(",", Array.ConvertAll(Array.FindAll(d.MonthNames, m => m.Length > 0), m => "\"" + m + "\"")));
            sb.Append("}}}");
            return sb.ToString();
        }
    }
}
