// Stand-in for the outside mobile platform's client model manager, view and application configs (built into fragment 054's assembly): the properties a view model declares, their bindings and the state that travels between client and server.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Mobile.MobileModel;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile {
    /// <summary>A client view model rooted at RootName ("$model", "$global"): its declared properties, functions and the values of its state (nested by dotted paths).</summary>
    public class ClientModelManager {
        readonly Dictionary<string, object> state = new Dictionary<string, object>();
        public ClientModelManager(string rootName) {
            RootName = rootName;
            Properties = new Dictionary<string, ModelProperty>();
            Functions = new Dictionary<string, object>();
        }
        public string RootName { get; private set; }
        public Dictionary<string, ModelProperty> Properties { get; private set; }
        public Dictionary<string, object> Functions { get; private set; }
        public event EventHandler<EventArgs> ClientModelRestored;
        /// <summary>The property of that name, declared on first use.</summary>
        public ModelProperty RegisterProperty(string name) {
            ModelProperty property;
            if(!Properties.TryGetValue(name, out property)) {
                property = new ModelProperty { Name = name };
                Properties.Add(name, property);
            }
            return property;
        }
        /// <summary>Declares a property made by the caller (replacing one of the same name).</summary>
        public ModelProperty RegisterProperty(ModelProperty property) {
            Properties[property.Name] = property;
            return property;
        }
        public string BindToModel(string path) {
            return RootName + "." + path;
        }
        /// <summary>Binds to the path and stores the value the client starts with there.</summary>
        public string BindToModel(string path, object value) {
            UpdatePropertyValue(path, value);
            return BindToModel(path);
        }
        /// <summary>A script that reads the path and gives null (not an error) where a part of it is missing.</summary>
        public string BindToModelCheckForNull(string path) {
            string[] parts = path.Split('.');
            var checks = new List<string>();
            string current = RootName;
            for(int i = 0; i < parts.Length - 1; i++) {
                current += "." + parts[i];
                checks.Add(current);
            }
            if(checks.Count == 0) return BindToModel(path);
            return string.Format("(({0}) ? {1} : null)", string.Join(" && ", checks), BindToModel(path));
        }
        public void UpdatePropertyValue(string path, object value) {
            string[] parts = path.Split('.');
            IDictionary<string, object> holder = state;
            for(int i = 0; i < parts.Length - 1; i++) {
                object next;
                if(!holder.TryGetValue(parts[i], out next) || !(next is IDictionary<string, object>)) {
                    next = new Dictionary<string, object>();
                    holder[parts[i]] = next;
                }
                holder = (IDictionary<string, object>)next;
            }
            holder[parts[parts.Length - 1]] = value;
        }
        public object GetPropertyValue(string path) {
            object current = state;
            foreach(string part in path.Split('.')) {
                var holder = current as IDictionary<string, object>;
                if(holder == null || !holder.TryGetValue(part, out current)) return null;
            }
            return current;
        }
        public IDictionary<string, object> GetState() {
            return new Dictionary<string, object>(state);
        }
        /// <summary>Takes the client's state back and tells the listeners.</summary>
        public void RestoreState(IDictionary<string, object> values) {
            state.Clear();
            if(values != null) {
                foreach(KeyValuePair<string, object> pair in values) state[pair.Key] = pair.Value;
            }
            if(ClientModelRestored != null) ClientModelRestored(this, EventArgs.Empty);
        }
        /// <summary>The object whose key the client's object dictionary holds under the type's key member.</summary>
        public static object GetObjectByKey(IObjectSpace objectSpace, ITypeInfo typeInfo, IDictionary<string, object> clientObject) {
            if(clientObject == null || typeInfo.KeyMember == null) return null;
            object key;
            if(!clientObject.TryGetValue(typeInfo.KeyMember.Name, out key) || key == null) return null;
            Type keyType = typeInfo.KeyMember.MemberType;
            if(keyType == typeof(Guid) && !(key is Guid)) key = new Guid(key.ToString());
            else if(!keyType.IsInstanceOfType(key)) key = Convert.ChangeType(key, keyType, System.Globalization.CultureInfo.InvariantCulture);
            return objectSpace.GetObjectByKey(typeInfo.Type, key);
        }
    }
}

namespace DevExpress.ExpressApp.Mobile.MobileModel {
    /// <summary>What the client shows for one view: its components, commands, data sources, parameters, model properties and scripts.</summary>
    public class ViewConfig {
        public ViewConfig() {
            Components = new List<Component>();
            Commands = new List<Command>();
            DataSources = new List<DataSource>();
            Params = new List<Parameter>();
            Model = new List<ModelProperty>();
            Functions = new List<object>();
        }
        [JsonProperty(PropertyName = "isRoot", NullValueHandling = NullValueHandling.Ignore)]
        public bool? ClientSideIsRoot { get; set; }
        [JsonProperty(PropertyName = "target", NullValueHandling = NullValueHandling.Ignore)]
        public string ClientSideTarget { get; set; }
        [JsonProperty(PropertyName = "refreshWhenShown")]
        public bool RefreshWhenShown { get; set; }
        /// <summary>The pane of a split layout the view goes to ("master" or "detail").</summary>
        [JsonProperty(PropertyName = "pane", NullValueHandling = NullValueHandling.Ignore)]
        public string Pane { get; set; }
        [JsonProperty(PropertyName = "id")]
        public string Id { get; set; }
        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }
        [JsonProperty(PropertyName = "components")]
        public List<Component> Components { get; set; }
        [JsonProperty(PropertyName = "commands")]
        public List<Command> Commands { get; set; }
        [JsonProperty(PropertyName = "dataSources")]
        public List<DataSource> DataSources { get; set; }
        [JsonProperty(PropertyName = "params")]
        public List<Parameter> Params { get; set; }
        [JsonProperty(PropertyName = "model")]
        public List<ModelProperty> Model { get; set; }
        [JsonProperty(PropertyName = "functions")]
        public List<object> Functions { get; set; }
        [JsonProperty(PropertyName = "onLoad", NullValueHandling = NullValueHandling.Ignore)]
        public string OnLoad { get; set; }
        [JsonProperty(PropertyName = "onShow", NullValueHandling = NullValueHandling.Ignore)]
        public string OnShow { get; set; }
        [JsonProperty(PropertyName = "onHide", NullValueHandling = NullValueHandling.Ignore)]
        public string OnHide { get; set; }
        [JsonProperty(PropertyName = "onDispose", NullValueHandling = NullValueHandling.Ignore)]
        public string OnDispose { get; set; }
    }
    /// <summary>The whole client application: its views, navigation, global model, stores, modules and texts.</summary>
    public class ApplicationConfig {
        public ApplicationConfig() {
            Views = new List<ViewConfig>();
            Modules = new List<MobileModule>();
            Platforms = new List<Platform>();
            DataStores = new List<DataStore>();
            Model = new List<ModelProperty>();
            Navigation = new Navigation();
        }
        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }
        [JsonProperty(PropertyName = "views")]
        public List<ViewConfig> Views { get; set; }
        [JsonProperty(PropertyName = "navigation")]
        public Navigation Navigation { get; set; }
        [JsonProperty(PropertyName = "model")]
        public List<ModelProperty> Model { get; set; }
        [JsonProperty(PropertyName = "dataStores")]
        public List<DataStore> DataStores { get; set; }
        [JsonProperty(PropertyName = "modules")]
        public List<MobileModule> Modules { get; set; }
        [JsonProperty(PropertyName = "platforms")]
        public List<Platform> Platforms { get; set; }
        [JsonProperty(PropertyName = "xafLocalization", NullValueHandling = NullValueHandling.Ignore)]
        public object XafLocalization { get; set; }
    }
}
