// Stand-in for the web-controls library's internal helpers: JSON output, licence check, resources and URL resolving.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Reflection;
using System.Text;
using System.Web;
using System.Web.UI;

namespace DevExpress.Web.Internal {
    /// <summary>An object that lists its own JSON properties.</summary>
    public interface IJSONCustomObject {
        int PropertiesCount { get; }
        string GetPropertyName(int index);
        object GetPropertyValue(int index);
    }

    /// <summary>Writes values as JavaScript object literals.</summary>
    public static partial class HtmlConvertor {
        public static string ToJSON(object value) {
            StringBuilder sb = new StringBuilder();
            Write(sb, value, 0);
            return sb.ToString();
        }

        static void Write(StringBuilder sb, object value, int depth) {
            if(depth > 32) throw new InvalidOperationException("Object graph too deep for JSON.");
            if(value == null || value is DBNull) { sb.Append("null"); return; }
            if(value is string s) {
                if(s.StartsWith("function(") || s.StartsWith("function ")) sb.Append(s);
                else WriteString(sb, s);
                return;
            }
            if(value is JSONScriptValue script) { sb.Append(script.Script); return; }
            if(value is bool b) { sb.Append(b ? "true" : "false"); return; }
            if(value is Enum) { sb.Append(Convert.ToInt64(value, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)); return; }
            if(value is char || value is Guid) { WriteString(sb, value.ToString()); return; }
            if(value is DateTime d) { sb.AppendFormat(CultureInfo.InvariantCulture, "new Date({0},{1},{2},{3},{4},{5})", d.Year, d.Month - 1, d.Day, d.Hour, d.Minute, d.Second); return; }
            if(value is IConvertible && value.GetType().IsPrimitive || value is decimal) {
                sb.Append(Convert.ToString(value, CultureInfo.InvariantCulture)); return;
            }
            if(value is System.Drawing.Color c) { WriteString(sb, c.IsEmpty ? "" : System.Drawing.ColorTranslator.ToHtml(c)); return; }
            if(value is IJSONCustomObject custom) {
                sb.Append('{');
                for(int i = 0; i < custom.PropertiesCount; i++) {
                    if(i > 0) sb.Append(',');
                    WriteString(sb, custom.GetPropertyName(i));
                    sb.Append(':');
                    Write(sb, custom.GetPropertyValue(i), depth + 1);
                }
                sb.Append('}');
                return;
            }
            if(value is IDictionary dictionary) {
                sb.Append('{');
                bool first = true;
                foreach(DictionaryEntry entry in dictionary) {
                    if(!first) sb.Append(',');
                    first = false;
                    WriteString(sb, Convert.ToString(entry.Key, CultureInfo.InvariantCulture));
                    sb.Append(':');
                    Write(sb, entry.Value, depth + 1);
                }
                sb.Append('}');
                return;
            }
            if(value is IEnumerable list) {
                sb.Append('[');
                bool first = true;
                foreach(object item in list) {
                    if(!first) sb.Append(',');
                    first = false;
                    Write(sb, item, depth + 1);
                }
                sb.Append(']');
                return;
            }
            Type type = value.GetType();
            if(type.IsValueType && type.GetProperties(BindingFlags.Public | BindingFlags.Instance).Length == 0) {
                WriteString(sb, value.ToString()); return;
            }
            sb.Append('{');
            bool firstProperty = true;
            foreach(PropertyInfo property in type.GetProperties(BindingFlags.Public | BindingFlags.Instance)) {
                if(property.GetIndexParameters().Length > 0) continue;
                BrowsableAttribute browsable = (BrowsableAttribute)Attribute.GetCustomAttribute(property, typeof(BrowsableAttribute));
                if(browsable != null && !browsable.Browsable) continue;
                if(!firstProperty) sb.Append(',');
                firstProperty = false;
                WriteString(sb, char.ToLowerInvariant(property.Name[0]) + property.Name.Substring(1));
                sb.Append(':');
                Write(sb, property.GetValue(value, null), depth + 1);
            }
            sb.Append('}');
        }

        static void WriteString(StringBuilder sb, string s) {
            sb.Append('\'');
            foreach(char ch in s) {
                switch(ch) {
                    case '\'': sb.Append("\\'"); break;
                    case '\\': sb.Append("\\\\"); break;
                    case '\n': sb.Append("\\n"); break;
                    case '\r': sb.Append("\\r"); break;
                    case '<': sb.Append("\\u003c"); break;
                    case '>': sb.Append("\\u003e"); break;
                    default: sb.Append(ch); break;
                }
            }
            sb.Append('\'');
        }
        /// <summary>The color as html text ("#RRGGBB" or its name); an empty color gives an empty text.</summary>
        public static object ToHtml(System.Drawing.Color arg0) { return arg0.IsEmpty ? string.Empty : System.Drawing.ColorTranslator.ToHtml(arg0); }
        /// <summary>The JSON object as a dictionary (its nested objects as dictionaries, arrays as object arrays); an empty text gives null.</summary>
        public static IDictionary FromJSON<T>(string parameters) { return FromJSON(parameters); }
        public static IDictionary FromJSON(string parameters) {
            if(string.IsNullOrWhiteSpace(parameters)) return null;
            return (IDictionary)new System.Web.Script.Serialization.JavaScriptSerializer().DeserializeObject(parameters);
        }
        /// <summary>The value's text with html's special characters encoded (null stays null).</summary>
        public static string EncodeHtml(object errorMessage) { return errorMessage == null ? null : System.Web.HttpUtility.HtmlEncode(Convert.ToString(errorMessage, CultureInfo.InvariantCulture)); }
    }

    /// <summary>The licence check of the controls. This stand-in holds no licence and makes none: every type is found unlicensed.</summary>
    public static class LicenseUtils {
        static readonly HashSet<Type> checkedTypes = new HashSet<Type>();
        public static void ValidateLicense(Type type) {
            lock(checkedTypes) checkedTypes.Add(type);
        }
        public static bool IsLicensed(Type type) { return false; }
    }

    /// <summary>Script and css resources that controls ask the page to include.</summary>
    public static class ResourceManager {
        const string ItemsKey = "DevExpress.Web.Internal.ResourceManager.Scripts";
        /// <summary>The url the page serves a resource of the assembly at.</summary>
        public static string GetResourceUrl(Page page, Type type, string resourceName) { return "DXR.axd?r=" + type.Assembly.GetName().Name + "_" + resourceName; }
        /// <summary>The url as the client requests it (relative to the application).</summary>
        public static string ResolveClientUrl(Control control, string url) { return control != null && control.Page != null ? control.ResolveClientUrl(url) : url; }
        public static void RegisterCssResource(Page page, Type type, string resourceName) {
            GetRegisteredScripts(page).Add("css:" + type.Assembly.GetName().Name + ":" + resourceName);
        }
        public static void RegisterScriptResource(Page page, Type type, string resourceName) {
            GetRegisteredScripts(page).Add(type.Assembly.GetName().Name + ":" + resourceName);
        }
        /// <summary>The resources registered for the page (or, with no page, for the whole run), in order.</summary>
        public static IList<string> GetRegisteredScripts(Page page) {
            IDictionary items = page != null ? (IDictionary)page.Items : globalItems;
            List<string> list = items[ItemsKey] as List<string>;
            if(list == null) {
                list = new List<string>();
                items[ItemsKey] = list;
            }
            return list;
        }
        static readonly Hashtable globalItems = new Hashtable();
    }

    public static class UrlUtils {
        /// <summary>Maps "~/x" to the web application's folder; without a running application, to the current folder.</summary>
        public static string ResolvePhysicalPath(string url) {
            if(string.IsNullOrEmpty(url)) return url;
            if(HttpContext.Current != null && (url.StartsWith("~") || url.StartsWith("/")))
                return HttpContext.Current.Server.MapPath(url);
            if(url.StartsWith("~/")) url = url.Substring(2);
            return System.IO.Path.GetFullPath(url.Replace('/', System.IO.Path.DirectorySeparatorChar));
        }
    }
}

namespace DevExpress.Utils.Internal {
    /// <summary>Compares two field values for sorting: nulls first, numbers by value whatever their type, else by IComparable.</summary>
    public static class ValueComparer {
        public static int Compare(object x, object y) {
            bool xNull = x == null || x is DBNull, yNull = y == null || y is DBNull;
            if(xNull || yNull) return xNull == yNull ? 0 : xNull ? -1 : 1;
            if(x is IConvertible && y is IConvertible && x.GetType() != y.GetType() && IsNumber(x) && IsNumber(y))
                return Convert.ToDecimal(x, CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(y, CultureInfo.InvariantCulture));
            return Comparer.Default.Compare(x, y);
        }
        static bool IsNumber(object value) {
            TypeCode code = Type.GetTypeCode(value.GetType());
            return code >= TypeCode.SByte && code <= TypeCode.Decimal;
        }
    }
}
