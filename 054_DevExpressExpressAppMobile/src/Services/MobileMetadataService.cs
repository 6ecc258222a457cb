/*
 * WCF endpoint that gives a mobile client its application model as JSON and builds a PhoneGap
 * config.xml from a posted template. Each request creates its own application through
 * CreateApplication and disposes it before returning. The returned stream is separate from that
 * application, so it outlives the disposal. AppConfig turns any error into an HTTP 500 fault whose
 * text includes the error message. PhoneGapConfig logs errors and rethrows them unchanged. Log
 * returns the tracer's latest entries as text.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Xml.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.DataService.Odata;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Validation;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using OfflineSecurityLogonParameters = DevExpress.ExpressApp.Security.AuthenticationStandardLogonParameters;
using System.Security;
using DevExpress.Persistent.Base.General;
using DevExpress.ExpressApp.Security.Strategy;
using DevExpress.ExpressApp.Security.ClientServer;
using Microsoft.Data.OData;
using System.Web;
using System.ServiceModel;
using System.Net;
using System.Web.Security;
using System.ServiceModel.Web;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.Services {
    [System.ServiceModel.Activation.AspNetCompatibilityRequirements(RequirementsMode = System.ServiceModel.Activation.AspNetCompatibilityRequirementsMode.Allowed)]
    public class MobileMetadataService<T> : IMobileMetadataService where T : MobileApplication {
        public MobileMetadataService() {
        }
        /// <summary>
        /// Each plugin line is inserted just before "&lt;/widget&gt;". The index is searched again
        /// on every pass, so the plugins keep list order: the gradle support plugin comes first,
        /// then AdditionalPhoneGapPlugins. A template without "&lt;/widget&gt;" gives index -1, and
        /// Insert throws.
        /// </summary>
        internal string UpdatePhoneGapPluginsInConfig(string configTemplate, MobileApplication application) {
            List<string> plugins = new List<string>() { "<gap:plugin name=\"cordova-android-support-gradle-release\" source=\"npm\" />" };
            plugins.AddRange(application.AdditionalPhoneGapPlugins);
            foreach (string plugin in plugins) {
                configTemplate = configTemplate.Insert(configTemplate.IndexOf("</widget>"), plugin + Environment.NewLine);
            }
            return configTemplate;
        }
        protected virtual T CreateApplication() {
            return XafDataService<T>.CreateApplication();
        }

        /// <summary>
        /// The writer is left undisposed, because disposing it would also close the returned
        /// stream. Flushing and rewinding to position 0 lets the caller read the written content
        /// from the start.
        /// </summary>
        private MemoryStream GetStream(string content) {
            MemoryStream stream = new MemoryStream();
            StreamWriter sw = new StreamWriter(stream);
            sw.Write(content);
            sw.Flush();
            stream.Position = 0;
            return stream;
        }
        /// <summary>
        /// Serializes the client application model for the given data service URL. The JSON content
        /// type is set only when a WCF web operation context exists.
        /// </summary>
        public virtual System.IO.Stream AppConfig(string dataServiceUrl) {
            try {
                using (MobileApplication application = (MobileApplication)CreateApplication()) {
                    string result = JsonSerializationHelper.Serialize(application.GetClientApplicationModel(dataServiceUrl));
                    if (WebOperationContext.Current != null) {
                        WebOperationContext.Current.OutgoingResponse.ContentType = "application/json; charset=utf-8";
                    }
                    return GetStream(result);
                }
            }
            catch (Exception e) {
                string message = "Cannot build a mobile application due to the following error: " + e.Message;
                Tracing.Tracer.LogError(e);
                throw new WebFaultException<string>(message, HttpStatusCode.InternalServerError);
            }
        }
        public string Log() {
            return Tracing.Tracer.GetLastEntriesAsString();
        }
        [SecurityCritical]
        [System.ServiceModel.Web.WebInvoke]
        public System.IO.Stream PhoneGapConfig(System.IO.Stream configTemplateStream) {
            try {
                // The template is read whole as text, because plugin lines are inserted by string
                // position before the XML is parsed.
                string configContent = new StreamReader(configTemplateStream).ReadToEnd();
                MemoryStream stream = new System.IO.MemoryStream();
                using (MobileApplication application = (MobileApplication)CreateApplication()) {
                    // The main window is created before the plugin list and the customize event
                    // are used.
                    application.CreateMainWindow();
                    configContent = UpdatePhoneGapPluginsInConfig(configContent, application);
                    XDocument doc = System.Xml.Linq.XDocument.Load(new StringReader(configContent));
                    // Handlers of the customize event may return a different document, so the
                    // returned one is what gets saved.
                    doc = application.RaiseCustomizePhoneGapConfig(doc);
                    doc.Save(stream);
                    stream.Flush();
                    if (WebOperationContext.Current != null) {
                        WebOperationContext.Current.OutgoingResponse.ContentType = "application/xml";
                        WebOperationContext.Current.OutgoingResponse.Headers.Add("content-disposition", string.Format("attachment; filename=\"config.xml\""));
                    }
                    // Rewound after saving, so the client gets the whole document as the
                    // config.xml attachment.
                    stream.Position = 0;
                }
                return stream;
            }
            catch (Exception e) {
                Tracing.Tracer.LogError(e);
                throw;
            }
        }
    }
}
