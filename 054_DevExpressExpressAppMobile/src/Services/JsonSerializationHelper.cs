/*
 * Provides the JSON plumbing for the mobile services. It converts text into nested dictionaries,
 * lists and numbers, and writes objects with default values left out. It reads byte arrays and
 * turns loosely typed values into a requested type. Typed reads go through
 * DeserializationContractResolver. That resolver makes every Dictionary<string,object>-derived
 * type use ComponentsCreationConverter, which looks at the "type" field of each JSON object to
 * pick the matching component class before Json.NET populates it. JSRawValue with JSConverter lets
 * raw script text such as undefined be written into the output unquoted.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Services;
using System.Data.Services.Providers;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Mobile.MobileModel;
using Newtonsoft.Json;
using Newtonsoft.Json.Serialization;
using System.IO;
using System.Web.Script.Serialization;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;

namespace DevExpress.ExpressApp.Mobile.Services
{
    public class DataServiceContractResolver : DefaultContractResolver
    {
        /// <summary>
        /// Taken from the service provider's metadata service; the cast throws InvalidCastException
        /// if that service is of another type.
        /// </summary>
        private XpoMetadata metadataProvider;
        private IServiceProvider serviceProvider;
        public DataServiceContractResolver(IServiceProvider serviceProvider)
        {
            this.serviceProvider = serviceProvider;
            metadataProvider = (XpoMetadata)serviceProvider.GetService(typeof(IDataServiceMetadataProvider));
        }
    }
    public class DataServiceValueProvider : IValueProvider
    {
        private IDataServiceUpdateProvider2 updateProvider;
        private MemberInfo member;
        private IValueProvider defaultValueProvider;
        public DataServiceValueProvider(IDataServiceUpdateProvider2 updateProvider, MemberInfo member, IValueProvider defaultValueProvider)
        {
            this.updateProvider = updateProvider;
            this.member = member;
            this.defaultValueProvider = defaultValueProvider;
        }

        /// <summary>
        /// Reads the member by name through the update provider first. Only when that value is
        /// non-null does it return the default provider's value; otherwise it returns null.
        /// </summary>
        public object GetValue(object target)
        {
            object foreignObject = updateProvider.GetValue(target, member.Name);
            if (foreignObject != null)
            {
                return defaultValueProvider.GetValue(target);
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Writes go through the update provider by member name rather than through the default
        /// provider.
        /// </summary>
        public void SetValue(object target, object value)
        {
            updateProvider.SetValue(target, member.Name, value);
        }
    }
    public class JsonSerializationHelper
    {
        /// <summary>
        /// Shared by every Serialize call in the process, so setting it changes the output of all
        /// callers.
        /// </summary>
        public static Formatting Formatting;
        /// <summary>
        /// Objects become Dictionary&lt;string,object&gt; and arrays become List&lt;object&gt;,
        /// recursively. Other values come out as the JValue's underlying value.
        /// </summary>
        private object JTokenToObject(JToken jToken)
        {
            if (jToken.Type == JTokenType.Object)
            {
                return jToken.Children<JProperty>()
                   .ToDictionary(prop => prop.Name, prop => (object)JTokenToObject(prop.Value));
            }
            if (jToken.Type == JTokenType.Array)
            {
                return jToken.Select(JTokenToObject).ToList();
            }
            // Integers become int when they fit and long otherwise. For example, 42 gives an int,
            // and 5000000000 fails Int32.TryParse and gives a long. A value beyond the long range
            // makes Int64.Parse throw OverflowException.
            if (jToken.Type == JTokenType.Integer)
            {
                int result;
                if (!Int32.TryParse(((JValue)jToken).Value.ToString(), out result))
                {
                    return Int64.Parse(((JValue)jToken).Value.ToString());
                }
                else
                {
                    return result;
                }
            }
            return ((JValue)jToken).Value;
        }
        DeserializationContractResolver deserializationContractResolver = new DeserializationContractResolver();
        public object DeserializeObject(string obj)
        {
            JToken jToken = JToken.Parse(obj);
            return JTokenToObject(jToken);
        }
        /// <summary>
        /// Without a resolver, a default one is used that ignores ISerializable, so types are
        /// written by their members. Members equal to their default value (null, 0, false) are left
        /// out, and reference loops are skipped instead of throwing.
        /// </summary>
        public static string Serialize(object obj, IContractResolver contractResolver = null)
        {
            if (contractResolver == null)
            {
                contractResolver = new DefaultContractResolver() { IgnoreSerializableInterface = true };
            }
            var settings = new JsonSerializerSettings() { DefaultValueHandling = DefaultValueHandling.Ignore, ReferenceLoopHandling = ReferenceLoopHandling.Ignore, ContractResolver = contractResolver };
            return JsonConvert.SerializeObject(obj, Formatting,settings);
        }
        /// <summary>
        /// StreamReader picks the encoding from a byte order mark and otherwise reads UTF-8. Plain
        /// settings are used, so component dictionaries are not routed through
        /// ComponentsCreationConverter.
        /// </summary>
        public T DeserializeByteArray<T>(byte[] byteArray) {
            MemoryStream stream = new MemoryStream(byteArray);
            StreamReader reader = new StreamReader(stream);
            JsonTextReader jsonReader = new JsonTextReader(reader);
            
            JsonSerializer serializer = new JsonSerializer();
            return serializer.Deserialize<T>(jsonReader);
        }
        public byte[] SerializeToByteArray(object obj)
        {
            
            MemoryStream stream = new MemoryStream();
            StreamWriter writer = new StreamWriter(stream);
            JsonTextWriter jsonWriter = new JsonTextWriter(writer);
            JsonSerializer serializer = new JsonSerializer();
            serializer.Serialize(jsonWriter, obj);
            // The writers buffer, so they are flushed from the JSON writer inward before ToArray.
            // Without that, the array could be empty or cut short.
            jsonWriter.Flush();
            writer.Flush();
            stream.Flush();
            return stream.ToArray();
        }
        public T Deserialize<T>(string obj)
        {
            // Uses the shared resolver so component dictionaries in the target graph are rebuilt
            // as their concrete classes.
            return JsonConvert.DeserializeObject<T>(obj, new JsonSerializerSettings() { ContractResolver = deserializationContractResolver});
        }
        /// <summary>
        /// JavaScriptSerializer returns a dictionary for a top-level JSON object. A top-level array
        /// or scalar is not a dictionary, so the cast throws.
        /// </summary>
        public static IDictionary<string, object> Deserialize(string obj)
        {
            JavaScriptSerializer ser = new JavaScriptSerializer();
            return (IDictionary<string, object>)ser.DeserializeObject(obj); 
        }
        /// <summary>
        /// Null stays null. Example: result "42" with type int. A string is not assignable from
        /// int, so Int32's converter reads "42" as 42 in the invariant culture. For a Type target,
        /// the string is resolved as a type name. If conversion throws, the exception is swallowed
        /// and the original value is returned unchanged.
        /// </summary>
        public static object ConvertTo(object result, Type type)
        {
            if (result == null)
            {
                return null;
            }
            if (result.GetType().IsAssignableFrom(type))
            {
                result = Convert.ChangeType(result, type);
            }
            else
            {
                try
                {
                    if (typeof(System.Type).IsAssignableFrom(type))
                    {
                        return DevExpress.Persistent.Base.ReflectionHelper.GetType(result as string);
                    }
                    else
                    {
                        TypeConverter tc = TypeDescriptor.GetConverter(type);
                        result = tc.ConvertFromInvariantString(Convert.ToString(result, System.Globalization.CultureInfo.InvariantCulture));
                    }
                }
                catch
                {
                }

            }
            return result;
        }
    }
    public class DeserializationContractResolver : DefaultContractResolver
    {
        protected override JsonContract CreateContract(Type objectType)
        {
            // Types derived from Dictionary<string,object> would otherwise get a dictionary
            // contract. Forcing an object contract lets CreateObjectContract attach the component
            // converter.
            if (typeof(Dictionary<string, object>).IsAssignableFrom(objectType))
            {
                return this.CreateObjectContract(objectType);
            }
            return base.CreateContract(objectType);
        }
        protected override JsonObjectContract CreateObjectContract(Type objectType)
        {
            JsonObjectContract contract = base.CreateObjectContract(objectType);
            if (typeof(Dictionary<string, object>).IsAssignableFrom(objectType))
            {
                contract.Converter = new ComponentsCreationConverter();
            }
            return contract;
        }
    }
    /// <summary>
    /// Reads the whole JSON object first so the derived class can choose the instance from its
    /// content. It then fills that instance from the same object with serializer.Populate.
    /// </summary>
    public abstract class MobileCreationConverter<T> : CustomCreationConverter<T>
    {
        public abstract T Create(Type objectType, JObject obj);

        public override T Create(Type objectType)
        {
            // Fallback creation needs a public parameterless constructor on objectType.
            return (T)Activator.CreateInstance(objectType);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var jObject = JObject.Load(reader);
            T value = Create(objectType, jObject);
            serializer.Populate(jObject.CreateReader(), value);
            return value;
        }
    }
    public class ComponentsCreationConverter : MobileCreationConverter<Dictionary<string, object>> {
        public override Dictionary<string, object> Create(Type objectType, JObject obj)
        {
            // Matching is exact and case-sensitive. For example, "stackPanel" gives a StackPanel,
            // but "stackpanel" throws ApplicationException. An object with no "type" property
            // falls back to an instance of the requested type.
            string type = (string)obj.Property("type");
            if (type != null)
            {
                switch (type)
                {
                    case "actionsheet":
                        return new ActionSheet();
                    case "button":
                        return new Button();
                    case "colorpicker":
                        return new ColorPicker();
                    case "datebox":
                        return new DateBox();
                    case "fieldset":
                        return new Fieldset();
                    case "fileimage":
                        return new FileImage();
                    case "form":
                        return new Form();
                    case "image":
                        return new Image();
                    case "input":
                        return new Input();
                    case "label":
                        return new Label();
                    case "link":
                        return new LinkComponent();
                    case "list":
                        return new List();
                    case "lookup":
                        return new Lookup();
                    case "numberbox":
                        return new NumberBox();
                    case "passbox":
                        return new Passbox();
                    case "row":
                        return new Row();
                    case "scrollview":
                        return new ScrollView();
                    case "stackPanel":
                        return new StackPanel();
                    case "switch":
                        return new MobileModel.Switch();
                    case "textarea":
                        return new TextArea();
                    default:
                        throw new ApplicationException(string.Format("The Component type '{0}' is not supported!", type));
                }
            }
            else
            {
                return Create(objectType);
            }
        }
    }
    /// <summary>
    /// Holds text written into JSON as is, without quotes or escaping, so values such as undefined
    /// or script expressions reach the client verbatim.
    /// </summary>
    [JsonConverter(typeof(JSConverter))]
    public struct JSRawValue {
        public readonly string Value;
        
        public JSRawValue(string value) {
            this.Value = value;
        }
        public override string ToString() {
            // A default-constructed value has a null Value, which prints as an empty string.
            if (Value == null) {
                return "";
            }
            return Value.ToString();
        }

        /// <summary>
        /// The Undefined instance writes the bare word undefined. That is valid in script but not
        /// in strict JSON.
        /// </summary>
        public static readonly JSRawValue Undefined = new JSRawValue("undefined");
        public static readonly JSRawValue Null = new JSRawValue("null");
    }

    public class JSConverter : JsonConverter {

        public override bool CanConvert(Type objectType) {
            return (objectType == typeof(JSRawValue));
        }

        public override object ReadJson(JsonReader reader,
            Type objectType, object existingValue, JsonSerializer serializer) {

            // Raw values are written only; reading one back always throws NotSupportedException.
            throw new NotSupportedException();
        }

        public override void WriteJson(JsonWriter writer, object value,
            JsonSerializer serializer) {
            writer.WriteRawValue(((JSRawValue)value).Value);
        }
    }
}
