/*
 * Turns a bound data source into a JSON string for a client-side widget, and collects JSON
 * properties for Bootstrap objects from attributes. PerformDataBinding chooses a converter by the
 * runtime type of the data. DataSet, DataViewManager, DataView, DataTable and IDataReader are
 * flattened through DataTableToJson into one dictionary per row. Sequences holding DbDataRecord or
 * ICustomTypeDescriptor items have their own converters, and anything else goes through
 * EnumerableToJson. JsonPropertiesCollector builds its JsonPropertyInfo list on first read from
 * JsonBasicPropertyAttribute properties plus a caller's callback, passes its EncodeHtml flag down,
 * and drops entries equal to their default or empty. JsonPropertyInfo converts values as they are
 * read.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Data;
	using System.Data.Common;
	using System.Dynamic;
	using System.Linq;
	using System.Reflection;
	using System.ComponentModel;
	using DevExpress.Web;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;
	public class BootstrapWidgetDataHelper {
		/// <summary>
		/// Stays null until the first PerformDataBinding with non-null data. JsonData wraps
		/// whatever text is stored at the time it is read.
		/// </summary>
		private string jsonData;
		private ASPxDataWebControl dataOwner;
		public BootstrapWidgetDataHelper(ASPxDataWebControl owner) {
			this.dataOwner = owner;
		}
		public ASPxDataWebControl Owner {
			get { return this.dataOwner; }
		}
		public JSONScriptValue JsonData {
			get { return new JSONScriptValue(this.jsonData); }
		}
		/// <summary>
		/// With null data the method returns early, so JSON from a previous binding stays in place.
		/// </summary>
		public void PerformDataBinding(IEnumerable data) {
			if(data == null)
				return;
			List<Dictionary<string, object>> jsonItems = null;
			if(data is DataSet)
				jsonItems = DataSetToJson((DataSet)data);
			else if(data is DataViewManager) {
				DataSet manager = ((DataViewManager)data).DataSet;
				jsonItems = DataSetToJson(manager);
			} else if(data is DataView)
				jsonItems = DataViewToJson((DataView)data);
			else if(data is DataTable)
				jsonItems = DataTableToJson((DataTable)data);
			else if(data is IDataReader)
				jsonItems = DataReaderToJson((IDataReader)data);
			else if(data.OfType<DbDataRecord>().Count() > 0)
				jsonItems = DataRecordsToJson(data);
			else if(data.OfType<ICustomTypeDescriptor>().Count() > 0)
				jsonItems = CustomTypeDescriptorsToJson(data);
			// Every converter above returns a non-null list, so a null here means no branch
			// matched, and the data is serialized item by item instead.
			this.jsonData = jsonItems == null ? EnumerableToJson(data) : HtmlConvertor.ToJSON(jsonItems, new JSONOptions(true, false, false) { UseDoubleQuotesMark = true, ProcessStructs = true });
		}
		/// <summary>
		/// Dynamic items are swapped in place for dictionaries in the list returned by
		/// ConvertEnumerableToList. An item whose dictionary comes back empty is left as it was.
		/// Only this path turns on ProcessObjectFields.
		/// </summary>
		public string EnumerableToJson(IEnumerable data) {
			IList list = DataUtils.ConvertEnumerableToList(data);
			for(int i = 0; i < list.Count; i++) {
				object dataItem = list[i];
				if(dataItem is IDynamicMetaObjectProvider) {
					Dictionary<string, object> dict = GetDynamicObjectItem(dataItem);
					if(dict.Count > 0)
						list[i] = dict;
				}
			}
			return HtmlConvertor.ToJSON(list, new JSONOptions(true, false, false) { UseDoubleQuotesMark = true, ProcessStructs = true, ProcessObjectFields = true });
		}
		/// <summary>
		/// There are three paths. An ExpandoObject is read through its dictionary interface. A
		/// DynamicObject is read per name from GetDynamicMemberNames through TryGetMember. Any
		/// other object is read through the public properties reported by reflection.
		/// Dictionary.Add throws if the same key appears twice.
		/// </summary>
		public Dictionary<string, object> GetDynamicObjectItem(object dataItem) {
			object item = null;
			Dictionary<string, object> dict = new Dictionary<string, object>();
			if(dataItem is ExpandoObject) {
				IDictionary<string, object> expandoObject = dataItem as IDictionary<string, object>;
				foreach(KeyValuePair<string, object> pair in expandoObject)
					dict.Add(pair.Key, pair.Value);
			}
			else if(dataItem is DynamicObject) {
				List<string> keys = new List<string>();
				keys.AddRange(((DynamicObject)dataItem).GetDynamicMemberNames());
				foreach(var property in keys) {
					((DynamicObject)dataItem).TryGetMember(new DevExpress.Web.Internal.DxGetMemberBinder(property, true), out item);
					dict.Add(property, item);
				}
			}
			else {
				List<string> keys = new List<string>();
				keys.AddRange(dataItem.GetType().GetProperties().Select(it => it.Name));
				foreach(var property in keys) {
					ReflectionUtils.TryToGetPropertyValue(dataItem, property, out item);
					dict.Add(property, item);
				}
			}
			return dict;
		}
		/// <summary>
		/// With no tables, the result is an empty list. When DataMember is set but names no table,
		/// the result is also empty rather than falling back to the first table. For example,
		/// DataMember "Orders" on a set holding only "Customers" gives an empty list.
		/// </summary>
		public List<Dictionary<string, object>> DataSetToJson(DataSet dSet) {
			DataTable jsonObj = null;
			if(dSet.Tables.Count > 0) {
				if(!string.IsNullOrEmpty(Owner.DataMember)) {
					if(dSet.Tables.Contains(Owner.DataMember))
						jsonObj = dSet.Tables[Owner.DataMember];
				}
				else
					jsonObj = dSet.Tables[0];
			}
			return DataTableToJson(jsonObj);
		}
		/// <summary>
		/// Rows come from the view's underlying table, so the view's filter and sort order do not
		/// change the output.
		/// </summary>
		public List<Dictionary<string, object>> DataViewToJson(DataView view) {
			return DataTableToJson(view.Table);
		}
		/// <summary>
		/// DataTable.Load reads the reader through, so the reader is consumed by this call.
		/// </summary>
		public List<Dictionary<string, object>> DataReaderToJson(IDataReader reader) {
			DataTable table = new DataTable();
			table.Load(reader);
			return DataTableToJson(table);
		}
		/// <summary>
		/// A null table gives an empty list. Keys are assigned by indexer, so if two column names
		/// become equal after encoding, the later column's value wins.
		/// </summary>
		public List<Dictionary<string, object>> DataTableToJson(DataTable table) {
			List<Dictionary<string, object>> rows = new List<Dictionary<string, object>>();
			if(table != null) {
				foreach(DataRow row in table.Rows) {
					Dictionary<string, object> dict = new Dictionary<string, object>();
					foreach(DataColumn col in table.Columns) {
						string name = col.ColumnName;
						object data = row[col];
						EncodeJsonData(ref name, ref data);
						dict[name] = data;
					}
					rows.Add(dict);
				}
			}
			return rows;
		}
		/// <summary>
		/// Items that are not DbDataRecord still add an empty dictionary, so the output has one
		/// entry per input item.
		/// </summary>
		public List<Dictionary<string, object>> DataRecordsToJson(IEnumerable data) {
			List<Dictionary<string, object>> rows = new List<Dictionary<string, object>>();
			foreach(object rec in data) {
				Dictionary<string, object> dict = new Dictionary<string, object>();
				if(rec is DbDataRecord) {
					DbDataRecord record = (DbDataRecord)rec;
					for(int i = 0; i < record.FieldCount; i++) {
						string name = record.GetName(i);
						object value = record.GetValue(i);
						EncodeJsonData(ref name, ref value);
						dict[name] = value;
					}
				}
				rows.Add(dict);
			}
			return rows;
		}
		/// <summary>
		/// Properties marked Browsable(false) are skipped. Values are read by name through
		/// ReflectionUtils, not through the descriptor's GetValue, and items that are not
		/// ICustomTypeDescriptor produce empty dictionaries.
		/// </summary>
		public List<Dictionary<string, object>> CustomTypeDescriptorsToJson(IEnumerable data) {
			List<Dictionary<string, object>> rows = new List<Dictionary<string, object>>();
			foreach(var rec in data) {
				Dictionary<string, object> dict = new Dictionary<string, object>();
				if(rec is ICustomTypeDescriptor) {
					ICustomTypeDescriptor descriptorObj = (ICustomTypeDescriptor)rec;
					PropertyDescriptorCollection collection = descriptorObj.GetProperties();
					foreach(PropertyDescriptor property in collection) {
						object item = null;
						string name = property.Name;
						BrowsableAttribute attr = (BrowsableAttribute)property.Attributes[typeof(BrowsableAttribute)];
						if(attr == null || attr.Browsable) {
							ReflectionUtils.TryToGetPropertyValue(rec, name, out item);
							EncodeJsonData(ref name, ref item);
							dict[name] = item;
						}
					}
				}
				rows.Add(dict);
			}
			return rows;
		}
		/// <summary>
		/// When the owner's EncodeHtml is off, both arguments are left unchanged. When it is on,
		/// the name is always HTML-encoded, but the value is encoded only when it is a string.
		/// </summary>
		protected void EncodeJsonData(ref string name, ref object value) {
			if(!Owner.EncodeHtml)
				return;
			name = HtmlConvertor.EncodeHtml(name);
			if(value is string)
				value = HtmlConvertor.EncodeHtml((string)value);
		}
	}
}
namespace System.ComponentModel {
	using System;
	/// <summary>
	/// Marks a property for AppendBasicProperties. A given Name becomes the JSON key; with the
	/// parameterless constructor Name stays null, and the key is the lower camel case of the
	/// property name.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property, Inherited = true, AllowMultiple = false)]
	public class JsonBasicPropertyAttribute : Attribute {
		public JsonBasicPropertyAttribute() { }
		public JsonBasicPropertyAttribute(string name) {
			Name = name;
		}
		public string Name { get; private set; }
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Linq;
	using System.Reflection;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;
	/// <summary>
	/// Holds a fixed list supplied by the caller and applies no default filtering of its own. The
	/// constructor copies the passed list, so later changes to the caller's list are not seen. The
	/// serializer reads names and values by index through IJSONCustomObject.
	/// </summary>
	public class JsonNestedProperties: IJsonCompositeProperty, IJSONCustomObject {
		public JsonNestedProperties() {
			PropertiesInfo = new List<JsonPropertyInfo>();
		}
		public JsonNestedProperties(List<JsonPropertyInfo> collection) {
			PropertiesInfo = new List<JsonPropertyInfo>(collection);
		}
		public void Add(JsonPropertyInfo property) {
			PropertiesInfo.Add(property);
		}
		public List<JsonPropertyInfo> PropertiesInfo { get; private set; }
		int IJSONCustomObject.PropertiesCount {
			get { return PropertiesInfo.Count; }
		}
		string IJSONCustomObject.GetPropertyName(int index) {
			return PropertiesInfo[index].Name;
		}
		object IJSONCustomObject.GetPropertyValue(int index) {
			return PropertiesInfo[index].GetValue();
		}
	}
	/// <summary>
	/// Which entries exist, and the EncodeHtml flags they carry, are fixed when the list is built.
	/// Values are read later, when the list is serialized. Call ResetPropertiesInfo to rebuild on
	/// the next read after EncodeHtml or default-relevant values change.
	/// </summary>
	public class JsonPropertiesCollector: IJsonCompositeProperty, IJSONCustomObject {
		private List<JsonPropertyInfo> jsonPropertiesInfo;
		public JsonPropertiesCollector(object owner, Action<List<JsonPropertyInfo>> collectProperties) {
			Owner = owner;
			CollectCustomProperties = collectProperties;
		}
		public List<JsonPropertyInfo> PropertiesInfo {
			get {
				if(jsonPropertiesInfo == null)
					CompilePropertiesList();
				return jsonPropertiesInfo;
			}
		}
		public int PropertiesCount {
			get { return PropertiesInfo.Count; }
		}
		public bool EncodeHtml { get; set; }
		protected object Owner { get; private set; }
		protected Action<List<JsonPropertyInfo>> CollectCustomProperties { get; private set; }
		public void ResetPropertiesInfo() {
			this.jsonPropertiesInfo = null;
		}
		public string GetPropertyName(int index) {
			return PropertiesInfo[index].Name;
		}
		public object GetPropertyValue(int index) {
			return PropertiesInfo[index].GetValue();
		}
		/// <summary>
		/// Basic properties are added first, then the callback's entries, so encoding is applied to
		/// both. Default rejection runs last so it sees every entry. Rejection calls each value
		/// getter once at build time.
		/// </summary>
		public void CompilePropertiesList() {
			jsonPropertiesInfo = new List<JsonPropertyInfo>();
			AppendBasicProperties(jsonPropertiesInfo);
			CollectCustomProperties(jsonPropertiesInfo);
			ApplyEncodeHtml(jsonPropertiesInfo);
			RejectPropertiesEqualsToDefaultValue(jsonPropertiesInfo);
		}
		/// <summary>
		/// Only properties that carry JsonBasicPropertyAttribute and are not Browsable(false) are
		/// taken. An IJsonWrapObject property becomes a nested entry holding that object's
		/// JsonCollector, read now. A property with DefaultValue keeps that default, and others get
		/// a null default. valueGetter and classesValueGetter are fresh null locals on each pass,
		/// so each lambda captures the current property. For example, a property "TagRenderOption"
		/// with no attribute name becomes "tagRenderOption".
		/// </summary>
		void AppendBasicProperties(List<JsonPropertyInfo> propertiesInfo) {
			foreach(PropertyDescriptor property in TypeDescriptor.GetProperties(Owner)) {
				JsonPropertyValueGetter valueGetter = null;
				JsonPropertyValueGetter classesValueGetter = null;
				var jsonAttr = (JsonBasicPropertyAttribute)property.Attributes[typeof(JsonBasicPropertyAttribute)];
				var browsableAttr = (BrowsableAttribute)property.Attributes[typeof(BrowsableAttribute)];
				if(jsonAttr != null && (browsableAttr == null || browsableAttr.Browsable)) {
					var defaultValueAttr = (DefaultValueAttribute)property.Attributes[typeof(DefaultValueAttribute)];
					var isCustomJsonProperty = typeof(IJsonWrapObject).IsAssignableFrom(property.PropertyType);
					var camelName = string.IsNullOrEmpty(jsonAttr.Name) ? JsonPropertyInfo.ToLowerCamelCase(property.Name) : jsonAttr.Name;
					if(isCustomJsonProperty)
						propertiesInfo.Add(new JsonPropertyInfo(camelName, ((IJsonWrapObject)property.GetValue(Owner)).JsonCollector));
					else if(defaultValueAttr != null)
						propertiesInfo.Add(new JsonPropertyInfo(camelName, valueGetter ?? (valueGetter = () => property.GetValue(Owner)), defaultValueAttr.Value));
					else
						propertiesInfo.Add(new JsonPropertyInfo(camelName, classesValueGetter ?? (classesValueGetter = () => property.GetValue(Owner))));
				}
			}
		}
		/// <summary>
		/// Each entry gets the flag. A nested JsonPropertiesCollector receives the flag on itself,
		/// which affects its entries when its list is next built. Other nested sets are walked
		/// recursively. Value entries call their getter, and when the value is a Collection, each
		/// JsonCollectionItem's collector gets the flag.
		/// </summary>
		void ApplyEncodeHtml(List<JsonPropertyInfo> propertiesInfo) {
			foreach(var item in propertiesInfo) {
				item.EncodeHtml = EncodeHtml;
				if(item.NestedProperties != null) {
					var properties = item.NestedProperties as JsonPropertiesCollector;
					if(properties != null) {
						properties.EncodeHtml = EncodeHtml;
					}
					else {
						ApplyEncodeHtml(item.NestedProperties.PropertiesInfo);
					}
				}
				else {
					var value = item.ValueGetter();
					var collection = value as Collection;
					if(collection != null) {
						foreach(CollectionItem ci in collection) {
							JsonCollectionItem jtci = ci as JsonCollectionItem;
							if(jtci != null) {
								jtci.JsonCollector.EncodeHtml = EncodeHtml;
							}
						}
					}
				}
			}
		}
		/// <summary>
		/// The loop runs backwards so RemoveAt does not skip the next entry. A value entry is
		/// dropped when it equals its default or is an empty collection; since an entry without
		/// DefaultValue has a null default, a null value is dropped too. A nested set is pruned
		/// recursively and removed once it is empty. An entry with neither a getter nor nested
		/// properties is always removed.
		/// </summary>
		void RejectPropertiesEqualsToDefaultValue(List<JsonPropertyInfo> propertiesInfo) {
			for(int i = propertiesInfo.Count - 1; i >= 0; i--) {
				var property = propertiesInfo[i];
				if(property.ValueGetter != null) {
					object value = property.ValueGetter();
					object defaultValue = property.DefaultValue;
					// Script values are compared by script text. The default is unwrapped only
					// when it is also a JSONScriptValue.
					if(value is JSONScriptValue) {
						value = ((JSONScriptValue)value).JSScript;
						if(defaultValue is JSONScriptValue)
							defaultValue = ((JSONScriptValue)defaultValue).JSScript;
					}
					if(object.Equals(value, defaultValue) || IsEmptyCollection(value))
						propertiesInfo.RemoveAt(i);
				}
				else if(property.HasNestedProperties()) {
					var nested = property.NestedProperties;
					RejectPropertiesEqualsToDefaultValue(nested.PropertiesInfo);
					if(nested.PropertiesCount == 0)
						propertiesInfo.RemoveAt(i);
				}
				else {
					propertiesInfo.RemoveAt(i);
				}	
			}
		}
		/// <summary>
		/// &amp;&amp; binds tighter than ||, so this is true for an ICollection with zero items or
		/// an IJSONCustomObject with zero properties.
		/// </summary>
		bool IsEmptyCollection(object data) {
			return data is ICollection && ((ICollection)data).Count == 0 || data is IJSONCustomObject && ((IJSONCustomObject)data).PropertiesCount == 0;
		}
	}
	/// <summary>
	/// An entry has either a value getter or nested properties, depending on the constructor used.
	/// DefaultValue is set only by the three-argument constructor.
	/// </summary>
	public class JsonPropertyInfo {
		public string Name { get; private set; }
		public IJsonCompositeProperty NestedProperties { get; private set; }
		public object DefaultValue { get; private set; }
		public JsonPropertyValueGetter ValueGetter { get; private set; }
		public bool EncodeHtml { get; set; }
		public JsonPropertyInfo(string name, IJsonCompositeProperty nestedProperties) {
			Name = name;
			NestedProperties = nestedProperties;
		}
		public JsonPropertyInfo(string name, JsonPropertyValueGetter valueGetter) {
			Name = name;
			ValueGetter = valueGetter;
		}
		public JsonPropertyInfo(string name, JsonPropertyValueGetter valueGetter, object defaultValue)
			: this(name, valueGetter) {
			DefaultValue = defaultValue;
		}
		/// <summary>
		/// Requires at least one nested property. Reading PropertiesCount on a
		/// JsonPropertiesCollector builds its list.
		/// </summary>
		public bool HasNestedProperties() {
			return NestedProperties != null && NestedProperties.PropertiesCount > 0;
		}
		/// <summary>
		/// DefaultBoolean.True and False become bool values, while DefaultBoolean.Default falls
		/// through to the enum branch and becomes "default". Other enums become their name in lower
		/// camel case; for example, DropDownStyle.DropDownList becomes "dropDownList". Non-empty
		/// strings are HTML-encoded only when EncodeHtml is set, and nested properties are returned
		/// as the object itself.
		/// </summary>
		public object GetValue() {
			object obj = ValueGetter != null ? ValueGetter() : NestedProperties;
			if(obj is DefaultBoolean && ((DefaultBoolean)obj) != DefaultBoolean.Default)
				return bool.Parse(obj.ToString());
			if(obj != null && typeof(Enum).IsAssignableFrom(obj.GetType()))
				return ToLowerCamelCase(obj.ToString());
			return EncodeHtml && obj is string && !string.IsNullOrEmpty((string)obj) ? HtmlConvertor.EncodeHtml((string)obj) : obj;
		}
		/// <summary>
		/// Lowercases only the first character, so "TagRenderOption" becomes "tagRenderOption". An
		/// empty string throws at text[0].
		/// </summary>
		public static string ToLowerCamelCase(string text) {
			return char.ToLowerInvariant(text[0]) + text.Substring(1);
		}
		public override string ToString() {
			return Name;
		}
	}
}
