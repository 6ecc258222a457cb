// Stand-in for the web-controls library's JSON writing options, reflection helpers and dynamic member binder that the Bootstrap widgets' data helper uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Dynamic;
using System.Globalization;
using System.Linq.Expressions;
using System.Reflection;
using System.Text;

namespace DevExpress.Web.Internal {
    /// <summary>How HtmlConvertor writes JSON: the quote mark, and whether structs and public fields are written as objects.</summary>
    public class JSONOptions {
        public JSONOptions() { }
        public JSONOptions(bool lowerCaseFirstLetter, bool encodeHtml, bool writeDatesAsScript) {
            LowerCaseFirstLetter = lowerCaseFirstLetter; EncodeHtml = encodeHtml; WriteDatesAsScript = writeDatesAsScript;
        }
        public bool LowerCaseFirstLetter { get; set; }
        public bool EncodeHtml { get; set; }
        public bool WriteDatesAsScript { get; set; }
        public bool UseDoubleQuotesMark { get; set; }
        public bool ProcessStructs { get; set; }
        public bool ProcessObjectFields { get; set; }
    }

    public static partial class HtmlConvertor {
        /// <summary>The value as JSON written the way the options say.</summary>
        public static string ToJSON(object value, JSONOptions options) {
            StringBuilder sb = new StringBuilder();
            WriteWithOptions(sb, value, options ?? new JSONOptions(), 0);
            return sb.ToString();
        }
        static void WriteWithOptions(StringBuilder sb, object value, JSONOptions options, int depth) {
            if(depth > 32) throw new InvalidOperationException("Object graph too deep for JSON.");
            if(value == null || value is DBNull) { sb.Append("null"); return; }
            if(value is JSONScriptValue) { sb.Append(((JSONScriptValue)value).Script); return; }
            if(value is string) { WriteQuoted(sb, (string)value, options); return; }
            if(value is bool) { sb.Append((bool)value ? "true" : "false"); return; }
            if(value is Enum || value is char || value is Guid) { WriteQuoted(sb, value.ToString(), options); return; }
            if(value is DateTime) {
                DateTime d = (DateTime)value;
                if(options.WriteDatesAsScript) sb.AppendFormat(CultureInfo.InvariantCulture, "new Date({0},{1},{2},{3},{4},{5})", d.Year, d.Month - 1, d.Day, d.Hour, d.Minute, d.Second);
                else WriteQuoted(sb, d.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture), options);
                return;
            }
            if(value.GetType().IsPrimitive || value is decimal) { sb.Append(Convert.ToString(value, CultureInfo.InvariantCulture)); return; }
            if(value is IDictionary) {
                sb.Append('{');
                bool first = true;
                foreach(DictionaryEntry entry in (IDictionary)value) {
                    if(!first) sb.Append(',');
                    first = false;
                    WriteQuoted(sb, Convert.ToString(entry.Key, CultureInfo.InvariantCulture), options);
                    sb.Append(':');
                    WriteWithOptions(sb, entry.Value, options, depth + 1);
                }
                sb.Append('}');
                return;
            }
            if(value is IDictionary<string, object>) {
                WriteMembers(sb, (IDictionary<string, object>)value, options, depth, false);
                return;
            }
            if(value is IEnumerable) {
                sb.Append('[');
                bool first = true;
                foreach(object item in (IEnumerable)value) {
                    if(!first) sb.Append(',');
                    first = false;
                    WriteWithOptions(sb, item, options, depth + 1);
                }
                sb.Append(']');
                return;
            }
            Type type = value.GetType();
            if(type.IsValueType && !options.ProcessStructs) { WriteQuoted(sb, value.ToString(), options); return; }
            Dictionary<string, object> members = new Dictionary<string, object>();
            foreach(PropertyInfo property in type.GetProperties(BindingFlags.Public | BindingFlags.Instance))
                if(property.GetIndexParameters().Length == 0 && property.CanRead) members[property.Name] = property.GetValue(value, null);
            if(options.ProcessObjectFields)
                foreach(FieldInfo field in type.GetFields(BindingFlags.Public | BindingFlags.Instance)) members[field.Name] = field.GetValue(value);
            // Member names are written as they are: a widget's field settings (ArgumentField, ValueField ...) name them so, as a table's columns are.
            WriteMembers(sb, members, options, depth, false);
        }
        static void WriteMembers(StringBuilder sb, IDictionary<string, object> members, JSONOptions options, int depth, bool lowerFirst) {
            sb.Append('{');
            bool first = true;
            foreach(KeyValuePair<string, object> member in members) {
                if(!first) sb.Append(',');
                first = false;
                string name = lowerFirst && member.Key.Length > 0 ? char.ToLowerInvariant(member.Key[0]) + member.Key.Substring(1) : member.Key;
                WriteQuoted(sb, name, options);
                sb.Append(':');
                WriteWithOptions(sb, member.Value, options, depth + 1);
            }
            sb.Append('}');
        }
        static void WriteQuoted(StringBuilder sb, string s, JSONOptions options) {
            char quote = options.UseDoubleQuotesMark ? '"' : '\'';
            sb.Append(quote);
            foreach(char ch in s) {
                if(ch == quote || ch == '\\') sb.Append('\\').Append(ch);
                else if(ch == '\n') sb.Append("\\n");
                else if(ch == '\r') sb.Append("\\r");
                else if(ch == '\t') sb.Append("\\t");
                else if(ch == '<') sb.Append("\\u003c");
                else if(ch == '>') sb.Append("\\u003e");
                else if(ch < ' ') sb.AppendFormat(CultureInfo.InvariantCulture, "\\u{0:x4}", (int)ch);
                else sb.Append(ch);
            }
            sb.Append(quote);
        }
    }

    public static partial class DataUtils {
        /// <summary>The items of a sequence in a list of their own (the list itself when it already is one).</summary>
        public static IList ConvertEnumerableToList(IEnumerable data) {
            IList list = data as IList;
            if(list != null && !list.IsFixedSize && !list.IsReadOnly) return list;
            ArrayList result = new ArrayList();
            if(data != null) foreach(object item in data) result.Add(item);
            return result;
        }
    }

    /// <summary>Reads properties by name and tells plain types apart.</summary>
    public static class ReflectionUtils {
        public static bool TryToGetPropertyValue(object obj, string propertyName, out object value) {
            value = null;
            if(obj == null || string.IsNullOrEmpty(propertyName)) return false;
            PropertyInfo property = obj.GetType().GetProperty(propertyName, BindingFlags.Public | BindingFlags.Instance);
            if(property == null || !property.CanRead || property.GetIndexParameters().Length > 0) return false;
            value = property.GetValue(obj, null);
            return true;
        }
        /// <summary>The type under a Nullable, or the type itself.</summary>
        public static Type StripNullableType(Type type) { return type == null ? null : Nullable.GetUnderlyingType(type) ?? type; }
        public static bool IsSerializable(Type type) { return type != null && type.IsSerializable; }
    }

    /// <summary>Asks a dynamic object for one of its members by name.</summary>
    public class DxGetMemberBinder : GetMemberBinder {
        public DxGetMemberBinder(string name, bool ignoreCase) : base(name, ignoreCase) { }
        public override DynamicMetaObject FallbackGetMember(DynamicMetaObject target, DynamicMetaObject errorSuggestion) {
            if(errorSuggestion != null) return errorSuggestion;
            return new DynamicMetaObject(
                Expression.Throw(Expression.New(typeof(MissingMemberException).GetConstructor(new[] { typeof(string) }), Expression.Constant(Name)), typeof(object)),
                BindingRestrictions.GetTypeRestriction(target.Expression, target.LimitType));
        }
    }
}
