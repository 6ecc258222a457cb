// Stand-in for the web-controls library's control base (ASPxWebControl): view-state properties, client-side events,
// callbacks and a render path that writes the root tag, the children and the script that creates the client object.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Text;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    public delegate void CustomJSPropertiesEventHandler(object sender, CustomJSPropertiesEventArgs e);
    public class CustomJSPropertiesEventArgs : EventArgs {
        public CustomJSPropertiesEventArgs(Dictionary<string, object> properties) { Properties = properties; }
        public Dictionary<string, object> Properties { get; private set; }
    }

    public delegate void CustomDataCallbackEventHandler(object sender, CustomDataCallbackEventArgs e);
    public class CustomDataCallbackEventArgs : EventArgs {
        public CustomDataCallbackEventArgs(string parameter) { Parameter = parameter; }
        public string Parameter { get; private set; }
        public object Result { get; set; }
    }

    /// <summary>Client-side event handlers (JavaScript function texts) by event name.</summary>
    public class ClientSideEventsBase : PropertiesBase {
        public ClientSideEventsBase() { }
        public ClientSideEventsBase(IPropertiesOwner owner) : base(owner) { }

        protected string GetEventHandler(string eventName) { return GetStringProperty(eventName, string.Empty); }
        protected void SetEventHandler(string eventName, string value) { SetStringProperty(eventName, string.Empty, value ?? string.Empty); }

        /// <summary>The names of the events that this object carries.</summary>
        protected virtual void AddEventNames(List<string> names) {
            names.Add("Init");
        }
        public string Init {
            get { return GetEventHandler("Init"); }
            set { SetEventHandler("Init", value); }
        }

        /// <summary>The handlers that are set, by event name, in the order of AddEventNames.</summary>
        public IDictionary<string, string> GetHandlers() {
            List<string> names = new List<string>();
            AddEventNames(names);
            Dictionary<string, string> result = new Dictionary<string, string>();
            foreach(string name in names) {
                string handler = GetEventHandler(name);
                if(!string.IsNullOrEmpty(handler) && !result.ContainsKey(name)) result.Add(name, handler);
            }
            return result;
        }

        public override void Assign(PropertiesBase source) {
            base.Assign(source);
        }
    }

    /// <summary>Client-side events of a control that makes callbacks.</summary>
    public class CallbackClientSideEventsBase : ClientSideEventsBase {
        public CallbackClientSideEventsBase() { }
        public CallbackClientSideEventsBase(IPropertiesOwner owner) : base(owner) { }
        public string BeginCallback { get { return GetEventHandler("BeginCallback"); } set { SetEventHandler("BeginCallback", value); } }
        public string EndCallback { get { return GetEventHandler("EndCallback"); } set { SetEventHandler("EndCallback", value); } }
        public string CallbackError { get { return GetEventHandler("CallbackError"); } set { SetEventHandler("CallbackError", value); } }
        public string CustomDataCallback { get { return GetEventHandler("CustomDataCallback"); } set { SetEventHandler("CustomDataCallback", value); } }
        protected override void AddEventNames(List<string> names) {
            base.AddEventNames(names);
            names.Add("BeginCallback");
            names.Add("EndCallback");
            names.Add("CallbackError");
            names.Add("CustomDataCallback");
        }
    }

    /// <summary>Base of the library's controls.</summary>
    public partial class ASPxWebControl : ASPxWebControlBase, IPropertiesOwner, ISkinOwner, IPostBackEventHandler, ICallbackEventHandler, IWebControlObject {
        protected static readonly object EventCustomJsProperties = new object();
        protected static readonly object EventCustomDataCallback = new object();

        ClientSideEventsBase clientSideEvents;
        Dictionary<string, object> jsProperties;
        bool rendering;

        public ASPxWebControl() : base() { }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            if(appearance != null) appearance.AssignToControl(this);
            base.AddAttributesToRender(writer);
        }

        /// <summary>False when the licence check found no licence for this control's type.</summary>
        public bool IsLicensed { get { return LicenseUtils.IsLicensed(GetLicenseType()); } }
        /// <summary>Whether the control is on a designer's surface (other controls read it too).</summary>
        public new bool DesignMode { get { return base.DesignMode; } }

        // appearance of the control: theme, css file and postfix, cursor, borders and background (written into its style)
        AppearanceStyle appearance;
        protected AppearanceStyle Appearance { get { return appearance ?? (appearance = new AppearanceStyle()); } }
        public virtual string Theme { get { return GetStringProperty("Theme", string.Empty); } set { SetStringProperty("Theme", string.Empty, value); } }
        public virtual string CssFilePath { get { return GetStringProperty("CssFilePath", string.Empty); } set { SetStringProperty("CssFilePath", string.Empty, value); } }
        public virtual string CssPostfix { get { return GetStringProperty("CssPostfix", string.Empty); } set { SetStringProperty("CssPostfix", string.Empty, value); } }
        public virtual string Cursor { get { return Appearance.Cursor; } set { Appearance.Cursor = value; } }
        public virtual BorderWrapper Border { get { return new BorderWrapper(ControlStyle); } }
        public virtual Border BorderTop { get { return Appearance.BorderTop; } }
        public virtual Border BorderLeft { get { return Appearance.BorderLeft; } }
        public virtual Border BorderRight { get { return Appearance.BorderRight; } }
        public virtual Border BorderBottom { get { return Appearance.BorderBottom; } }
        public virtual BackgroundImage BackgroundImage { get { return Appearance.BackgroundImage; } }
        /// <summary>Asks the page for the control's css file (CssFilePath) when it has one.</summary>
        public virtual void RegisterStyleSheets() { if(!string.IsNullOrEmpty(CssFilePath)) ResourceManager.RegisterCssResource(Page, GetType(), CssFilePath); }
        protected virtual IStateManager[] GetStateManagedObjects() { return new IStateManager[] { Appearance }; }
        protected virtual string[] GetDesignTimeHiddenPropertyNames() { return new string[0]; }
        protected virtual string GetControlDesignerType() { return null; }
        protected virtual bool IsStateIncludeScriptEnabled() { return false; }
        public virtual bool IsClientSideAPIEnabled() { return HasFunctionalityScripts(); }

        protected virtual Type GetLicenseType() { return GetType(); }

        // view-state properties of the control
        protected object GetObjectProperty(string key, object defaultValue) { return ViewState[key] ?? defaultValue; }
        protected void SetObjectProperty(string key, object defaultValue, object value) {
            if(Equals(value, defaultValue)) ViewState.Remove(key); else ViewState[key] = value;
            LayoutChanged();
        }
        protected bool GetBoolProperty(string key, bool defaultValue) { return (bool)GetObjectProperty(key, defaultValue); }
        protected void SetBoolProperty(string key, bool defaultValue, bool value) { SetObjectProperty(key, defaultValue, value); }
        protected int GetIntProperty(string key, int defaultValue) { return (int)GetObjectProperty(key, defaultValue); }
        protected void SetIntProperty(string key, int defaultValue, int value) { SetObjectProperty(key, defaultValue, value); }
        protected string GetStringProperty(string key, string defaultValue) { return (string)GetObjectProperty(key, defaultValue); }
        protected void SetStringProperty(string key, string defaultValue, string value) { SetObjectProperty(key, defaultValue, value); }
        protected object GetEnumProperty(string key, Enum defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected void SetEnumProperty(string key, Enum defaultValue, Enum value) { SetObjectProperty(key, defaultValue, value); }

        /// <summary>The text HTML-encoded when the control encodes its texts (EncodeHtml), else as it is.</summary>
        protected internal string HtmlEncode(string text) { return EncodeHtml ? System.Web.HttpUtility.HtmlEncode(text) : text; }
        public virtual bool EncodeHtml {
            get { return GetBoolProperty("EncodeHtml", true); }
            set { SetBoolProperty("EncodeHtml", true, value); }
        }

        protected string ClientInstanceNameInternal {
            get { return GetStringProperty("ClientInstanceName", string.Empty); }
            set { SetStringProperty("ClientInstanceName", string.Empty, value); }
        }

        /// <summary>The name of the client object: ClientInstanceName, else the client id.</summary>
        protected string GetClientInstanceName() {
            return string.IsNullOrEmpty(ClientInstanceNameInternal) ? ClientID : ClientInstanceNameInternal;
        }

        protected Dictionary<string, object> JSPropertiesInternal {
            get {
                if(jsProperties == null) jsProperties = new Dictionary<string, object>();
                return jsProperties;
            }
        }

        protected ClientSideEventsBase ClientSideEventsInternal {
            get {
                if(clientSideEvents == null) {
                    clientSideEvents = CreateClientSideEvents();
                    clientSideEvents.Owner = this;
                }
                return clientSideEvents;
            }
        }
        protected virtual ClientSideEventsBase CreateClientSideEvents() { return new ClientSideEventsBase(this); }

        protected HttpRequest Request {
            get {
                if(Page != null && HttpContext.Current != null) return Page.Request;
                return HttpContext.Current != null ? HttpContext.Current.Request : null;
            }
        }

        /// <summary>
        /// Always false in this stub, so any code that branches on MVC rendering only takes the
        /// WebForms path; the library answers true when the control is rendered through its MVC
        /// extensions.
        /// </summary>
        protected bool IsMvcRender() { return false; }
        protected internal virtual bool IsCallBacksEnabled() { return false; }
        /// <summary>A control that renders through its own children (ISimpleRenderControl) writes no root tag of its own.</summary>
        protected virtual bool HasRootTag() { return !(this is ISimpleRenderControl); }
        protected virtual bool HasFunctionalityScripts() { return false; }
        protected virtual string GetClientObjectClassName() { return "ASPxClientControl"; }

        /// <summary>The properties passed to the client object's constructor.</summary>
        protected virtual void GetCreateClientObjectProperties(IDictionary properties) {
            properties.Add("uniqueID", UniqueID);
            if(IsCallBacksEnabled()) properties.Add("callBack", "function(arg) { WebForm_DoCallback('" + UniqueID + "', arg); }");
            Dictionary<string, object> custom = new Dictionary<string, object>(JSPropertiesInternal);
            CustomJSPropertiesEventHandler handler = (CustomJSPropertiesEventHandler)Events[EventCustomJsProperties];
            if(handler != null) handler(this, new CustomJSPropertiesEventArgs(custom));
            foreach(KeyValuePair<string, object> pair in custom) properties.Add(pair.Key, pair.Value);
        }

        /// <summary>The script that creates the client object and joins its client-side events.</summary>
        protected virtual string GetStartupScript() {
            StringBuilder script = new StringBuilder();
            OrderedDictionary properties = new OrderedDictionary();
            GetCreateClientObjectProperties(properties);
            string name = GetClientInstanceName();
            script.AppendFormat("var {0} = new {1}('{2}', {3});\n", name, GetClientObjectClassName(), ClientID, HtmlConvertor.ToJSON(properties));
            GetCreateClientObjectPropertiesScript(script, name, name);
            foreach(KeyValuePair<string, string> pair in ClientSideEventsInternal.GetHandlers())
                script.AppendFormat("{0}.{1}.AddHandler({2});\n", name, pair.Key, pair.Value);
            return script.ToString();
        }

        protected virtual void CreateControlHierarchy() { }
        bool hierarchyBuilt;
        /// <summary>Builds the children; a rebuild drops the old ones first, the first build keeps the controls a parent put in before.</summary>
        protected override void CreateChildControls() {
            if(hierarchyBuilt) Controls.Clear();
            hierarchyBuilt = true;
            CreateControlHierarchy();
        }

        protected virtual void RegisterIncludeScripts() { }
        /// <summary>Asks the page to include a script resource that the control's client object needs.</summary>
        public void RegisterIncludeScript(Type type, string resourceName) { ResourceManager.RegisterScriptResource(Page, type, resourceName); }
        /// <summary>The state that the client object posted back (a JSON object), by key; null before a postback.</summary>
        public System.Collections.Hashtable ClientObjectState { get; set; }
        protected T GetClientObjectStateValue<T>(string key) {
            if(ClientObjectState == null || !ClientObjectState.ContainsKey(key)) return default(T);
            return (T)ClientObjectState[key];
        }
        protected virtual void RegisterScriptBlocks() { }
        protected virtual void RegisterDefaultRenderCssFile() { }

        protected override void OnPreRender(EventArgs e) {
            base.OnPreRender(e);
            RegisterDefaultRenderCssFile();
            if(HasFunctionalityScripts()) {
                RegisterIncludeScripts();
                RegisterScriptBlocks();
            }
        }

        /// <summary>Writes the root tag (unless the control has none) with the children, then the client object's script.</summary>
        protected override void Render(HtmlTextWriter writer) {
            rendering = true;
            try {
                EnsureChildControls();
                if(!IsLicensed)
                    writer.Write("<!-- " + GetLicenseType().Name + ": no licence found; unlicensed copy -->");
                if(HasRootTag()) {
                    AddAttributesToRender(writer);
                    if(TagKey == HtmlTextWriterTag.Unknown) writer.RenderBeginTag(TagName); else writer.RenderBeginTag(TagKey);
                    RenderChildren(writer);
                    writer.RenderEndTag();
                } else {
                    RenderChildren(writer);
                }
                if(HasFunctionalityScripts() && !DesignMode) {
                    writer.AddAttribute(HtmlTextWriterAttribute.Type, "text/javascript");
                    writer.AddAttribute(HtmlTextWriterAttribute.Id, "dx" + ClientID + "_s");
                    writer.RenderBeginTag(HtmlTextWriterTag.Script);
                    writer.Write(GetStartupScript());
                    writer.RenderEndTag();
                }
            } finally {
                rendering = false;
            }
        }

        // callbacks and postbacks
        protected virtual void RaisePostBackEvent(string eventArgument) { }
        protected virtual void RaiseCallbackEvent(string eventArgument) {
            CustomDataCallbackEventHandler handler = (CustomDataCallbackEventHandler)Events[EventCustomDataCallback];
            if(handler != null) {
                CustomDataCallbackEventArgs args = new CustomDataCallbackEventArgs(eventArgument);
                handler(this, args);
                callbackResult = args.Result;
            }
        }
        object callbackResult;
        protected virtual object GetCallbackResult() { return callbackResult; }

        void IPostBackEventHandler.RaisePostBackEvent(string eventArgument) { RaisePostBackEvent(eventArgument); }
        void ICallbackEventHandler.RaiseCallbackEvent(string eventArgument) { RaiseCallbackEvent(eventArgument); }
        string ICallbackEventHandler.GetCallbackResult() {
            object result = GetCallbackResult();
            return result as string ?? HtmlConvertor.ToJSON(result);
        }

        // IPropertiesOwner / IWebControlObject
        public virtual void Changed(PropertiesBase properties) { LayoutChanged(); }
        protected virtual void LayoutChanged() { if(ChildControlsCreated && !rendering) ChildControlsCreated = false; }
        void IWebControlObject.LayoutChanged() { LayoutChanged(); }
        void IWebControlObject.TemplatesChanged() { LayoutChanged(); }
        bool IWebControlObject.IsDesignMode() { return DesignMode; }
        /// <summary>
        /// Always false in this stub, so callers never see the control as loading; the library
        /// reports true while the control is still loading its state.
        /// </summary>
        bool IWebControlObject.IsLoading() { return false; }
        bool IWebControlObject.IsRendering() { return rendering; }
        protected internal bool IsRendering() { return rendering; }
    }
}
