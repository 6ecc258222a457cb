/*
 * Rewrites replies of the ProcessRequest operation so the client receives plain JSON rather than a
 * wrapped binary body. ProcessRequestBehaviorAttribute adds one inspector to each endpoint of
 * every channel dispatcher. MobileDataService carries that attribute. For each request,
 * AfterReceiveRequest passes the first path segment to BeforeSendReply as correlation state. Only
 * replies whose state is "ProcessRequest" and that carry an HTTP response property are rebuilt;
 * all others pass through unchanged.
 */
using System;
using System.Text;
using System.ServiceModel.Dispatcher;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Xml;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Mobile.Services {
    public class ProcessRequestMessageInspector : IDispatchMessageInspector {
        /// <summary>
        /// For a URL matched as ".../ProcessRequest?parameter=..." this returns "ProcessRequest".
        /// With no template match or no path segments it returns null, and the reply is left alone.
        /// </summary>
        public object AfterReceiveRequest(ref Message request, IClientChannel channel, InstanceContext instanceContext) {
            if (request.Properties.ContainsKey("UriTemplateMatchResults")) {
                UriTemplateMatch match = (UriTemplateMatch)request.Properties["UriTemplateMatchResults"];
                if (match.RelativePathSegments.Count > 0) {
                    return match.RelativePathSegments[0];
                }
            }
            return null;
        }
        public void BeforeSendReply(ref  Message reply, object correlationState) {
            if (correlationState != null && correlationState is string) {
                string stateName = (string)correlationState;
                if (stateName == "ProcessRequest") {
                    HttpResponseMessageProperty responseProperty = reply.Properties[HttpResponseMessageProperty.Name] as HttpResponseMessageProperty;
                    if (responseProperty != null) {
                        // The body is read as a single element with base64 content, the same shape
                        // the Writer class below produces.
                        XmlDictionaryReader reader = reply.GetReaderAtBodyContents();
                        reader.ReadStartElement();
                        string value = Encoding.UTF8.GetString(reader.ReadContentAsBase64());
                        // Json.NET Formatting
                        try {
                            // A "value" member holding JSON text is parsed into a nested object,
                            // so {"value":"{\"a\":1}"} becomes {"value":{"a":1}}. If any parse
                            // fails, the catch keeps the decoded text as it was.
                            var result = Newtonsoft.Json.Linq.JObject.Parse(value);
                            if (result["value"] != null) {
                                result["value"] = Newtonsoft.Json.Linq.JObject.Parse(result["value"].ToString());
                            }
                            value = result.ToString();
                        }
                        catch { }
                        Message replyNew = Message.CreateMessage(MessageVersion.None, "",
                                new Writer(value));
                        // Copying the properties carries the HTTP response property over to the
                        // new message, so status and headers survive the swap.
                        replyNew.Properties.CopyProperties(reply.Properties);
                        reply = replyNew;
                        HttpResponseMessageProperty httpResponse = responseProperty;
                        var contentType = httpResponse.Headers["Content-Type"];
                        // The content type is changed to application/json only when the reply
                        // already has one. Otherwise no header is added.
                        if (contentType != null)
                            httpResponse.Headers["Content-Type"] = "application/json";
                    }
                }
            }
        }
        /// <summary>
        /// Body writer created with isBuffered false. It wraps the UTF-8 bytes of the text in a
        /// base64 "Binary" element, the shape BeforeSendReply reads.
        /// </summary>
        class Writer : BodyWriter {
            string content;
            public Writer(string content)
                : base(false) {
                this.content = content;
            }
            protected override void OnWriteBodyContents(XmlDictionaryWriter writer) {
                writer.WriteStartElement("Binary");
                byte[] bytes = Encoding.UTF8.GetBytes(content);
                writer.WriteBase64(bytes, 0, bytes.Length);
                writer.WriteEndElement();
            }
        }
    }
    /// <summary>
    /// The binding and validation members do nothing; only dispatch behavior is customized.
    /// </summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class ProcessRequestBehaviorAttribute : Attribute, IServiceBehavior {
        void IServiceBehavior.AddBindingParameters(System.ServiceModel.Description.ServiceDescription serviceDescription,
                                              ServiceHostBase serviceHostBase,
                                              System.Collections.ObjectModel.Collection<System.ServiceModel.Description.ServiceEndpoint> endpoints,
                                              BindingParameterCollection bindingParameters) {
        }

        void IServiceBehavior.ApplyDispatchBehavior(System.ServiceModel.Description.ServiceDescription serviceDescription,
                                               ServiceHostBase serviceHostBase) {
            foreach (ChannelDispatcher dispatcher in serviceHostBase.ChannelDispatchers) {
                foreach (EndpointDispatcher endpoint in dispatcher.Endpoints) {
                    endpoint.DispatchRuntime.MessageInspectors.Add(new ProcessRequestMessageInspector());
                }
            }
        }

        void IServiceBehavior.Validate(System.ServiceModel.Description.ServiceDescription serviceDescription,
                                  ServiceHostBase serviceHostBase) {
        }
    }
}
