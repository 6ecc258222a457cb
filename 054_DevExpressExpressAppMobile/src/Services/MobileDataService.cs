/*
 * Mobile OData service that also runs a JSON request endpoint, reshapes action and validation
 * errors for the client, and keeps logon credentials in an encrypted cookie. WriteLogonParameters
 * issues the cookie after a logon. ReadLogonParameters reads it on later requests so credentials
 * need not be sent again. When the application logs off, or the cookie cannot be decoded, an
 * expired cookie with the same name replaces it. Authenticate subscribes to the application's
 * LoggedOff event and Dispose unsubscribes, so the cookie-clearing handler lives as long as the
 * service instance.
 */
using System;
using System.Collections.Generic;
using System.Data.Services;
using System.Linq;
using System.ServiceModel.Dispatcher;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Security;
using System.Web.Security;
using System.Web;
using System.Text;
using System.ServiceModel;
using DevExpress.Persistent.Validation;
using Newtonsoft.Json;
using DevExpress.ExpressApp.DC;
using Microsoft.Data.OData;
using Newtonsoft.Json.Linq;
using DevExpress.Xpo;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Mobile.Services {
    [ProcessRequestBehavior]
    public class MobileDataService<T> : XafDataService<T> where T : MobileApplication {
        public const string AuthenticationTokenCookieKey = ".AuthToken";

        public MobileDataService() {
        }
        public MobileDataService(T application) : base(application) { }
        /// <summary>
        /// The expiry date is two years in the past, so the client drops the stored token. The
        /// HttpOnly flag matches the cookie written at logon.
        /// </summary>
        private void SetEmptyAuthenticationTokenCookie() {
            var cookie = new HttpCookie(AuthenticationTokenCookieKey);
            cookie.HttpOnly = true;
            cookie.Expires = DateTime.UtcNow.AddYears(-2);
            WriteResponseHeader("Set-Cookie", cookie.ToSetCookieHeader());
        }
        private void Application_LoggedOff(object sender, EventArgs e) {
            SetEmptyAuthenticationTokenCookie();
        }
        [NonBindableAction]
        public string ProcessRequest(string parameter) {
            DataServiceContractResolver resolver = new DataServiceContractResolver(this);
            IDictionary<string, object> o2 = new JsonSerializationHelper().DeserializeObject(parameter) as IDictionary<string, object>;
            if (o2.Count > 0) {
                IDictionary<string, object> result = Application.ProcessRequest(o2);
                return JsonSerializationHelper.Serialize(result, resolver);
            }
            return "{}";
        }
        /// <summary>
        /// The base handling runs first and the application sees the original exception. After
        /// that, a DataServiceException that wraps an action or user-friendly exception is rebuilt.
        /// </summary>
        protected override void HandleException(HandleExceptionArgs args) {
            base.HandleException(args);
            var exception = args.Exception as DataServiceException;
            Application.HandleException(args.Exception);
            if (exception != null) {
                if (exception.InnerException is ActionExecutionException || exception.InnerException is UserFriendlyException) {
                    string message = exception.InnerException.Message;
                    // For a validation failure, the application's model state plus an ErrorMessage
                    // entry is serialized and attached as the "error.modelState" instance
                    // annotation. The client can then show errors per field.
                    if (exception.InnerException.InnerException != null && exception.InnerException.InnerException is ValidationException) {
                        IDictionary<string, object> dic = Application.GetModelsState();
                        dic.Add("ErrorMessage", message);
                        var odata = JsonSerializationHelper.Serialize(dic, new DataServiceContractResolver(this));
                        args.InstanceAnnotations.Add(new ODataInstanceAnnotation("error.modelState", new ODataPrimitiveValue(odata)));
                    }
                    // The replacement keeps the status code, error code and language, but carries
                    // the inner exception's message. It drops one wrapping level, so the new inner
                    // exception is the validation or other cause.
                    args.Exception = new DataServiceException(exception.StatusCode, exception.ErrorCode, message, exception.MessageLanguage, exception.InnerException.InnerException);
                }
            }
        }
        /// <summary>
        /// When the request has a token cookie and the parameters are the standard user
        /// name/password kind, the decoded credentials fill them and the base reader is skipped. In
        /// every other case the base reader runs.
        /// </summary>
        protected override void ReadLogonParameters(object logonParameters) {
            string cookies = ReadRequestHeader("Cookie");
            if (!String.IsNullOrEmpty(cookies)) {
                Dictionary<string, HttpCookie> cookiesCollection = HttpCookieExtensions.ParseCookies(cookies);
                if (cookiesCollection != null && cookiesCollection.ContainsKey(AuthenticationTokenCookieKey)) {
                    HttpCookie authToken = cookiesCollection[AuthenticationTokenCookieKey];
                    AuthenticationStandardLogonParameters p = logonParameters as AuthenticationStandardLogonParameters;
                    if (p != null) {
                        try {
                            byte[] data = MachineKey.Decode(authToken.Value, MachineKeyProtection.Encryption);
                            // The decrypted text is split at the first colon only, so "bob:a:b"
                            // gives user "bob" and password "a:b". Text with no colon yields one
                            // element, and user name and password both get the whole text.
                            string[] credentials = Encoding.UTF8.GetString(data).Split(new char[] { ':' }, 2);
                            p.UserName = credentials.First();
                            p.Password = credentials.Last();
                        }
                        catch {
                            SetEmptyAuthenticationTokenCookie();
                            throw new DataServiceException(401, "Authentication failed");
                        }
                        return;
                    }
                }
            }

            base.ReadLogonParameters(logonParameters); ;
        }
        /// <summary>
        /// After the base logic, standard parameters are stored as "user:password" in UTF-8,
        /// encrypted with MachineKey, in an HttpOnly cookie that lasts ten years.
        /// </summary>
        protected override void WriteLogonParameters(object logonParameters) {
            base.WriteLogonParameters(logonParameters);
            AuthenticationStandardLogonParameters p = logonParameters as AuthenticationStandardLogonParameters;
            if (p != null) {
                byte[] data = Encoding.UTF8.GetBytes(p.UserName + ":" + p.Password);
                string token = MachineKey.Encode(data, MachineKeyProtection.Encryption);
                var cookie = new HttpCookie(AuthenticationTokenCookieKey, token);
                cookie.HttpOnly = true;
                cookie.Expires = DateTime.UtcNow.AddYears(10);
                // Called before the header is written, so an override can change path, domain,
                // expiry or flags of the issued cookie.
                CustomizeAuthenticationCookie(cookie);
                WriteResponseHeader("Set-Cookie", cookie.ToSetCookieHeader());
            }
        }
        /// <summary>
        /// Empty hook; subclasses override it to adjust the authentication cookie.
        /// </summary>
        protected virtual void CustomizeAuthenticationCookie(HttpCookie cookie) {
        }
        public override object Authenticate(ProcessRequestArgs args) {
            if (Application != null) {
                Application.LoggedOff += Application_LoggedOff;
            }
            return base.Authenticate(args);
        }
        public override void Dispose() {
            base.Dispose();
            if (Application != null) {
                Application.LoggedOff -= Application_LoggedOff;
            }
        }
        /// <summary>
        /// Overrides the base class's default authentication method name.
        /// </summary>
        protected override string DefaultAuthenticationMethod {
            get {
                return "xBasic";
            }
        }
    }
}
