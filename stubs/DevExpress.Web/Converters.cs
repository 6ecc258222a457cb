// Stand-in for the web-controls library's designer type converters that the fragments derive from.
using System;
using System.ComponentModel;
using System.Globalization;
using System.Linq;

namespace DevExpress.Web {
    /// <summary>Converts a comma-separated text to a list of strings and back.</summary>
    public class StringListConverter : TypeConverter {
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType) { return destinationType == typeof(string) || base.CanConvertTo(context, destinationType); }
        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value) {
            string text = value as string;
            if(text == null) return base.ConvertFrom(context, culture, value);
            return text.Split(',').Select(s => s.Trim()).Where(s => s.Length > 0).ToArray();
        }
        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string) && value is System.Collections.IEnumerable && !(value is string))
                return string.Join(",", ((System.Collections.IEnumerable)value).Cast<object>().Select(v => Convert.ToString(v, culture)));
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
}

namespace DevExpress.Web {
    /// <summary>The devExpress/settings section of the web.config (null when absent).</summary>
    public class SettingsConfigurationSection : System.Configuration.ConfigurationSection {
        [System.Configuration.ConfigurationProperty("bootstrapMode", DefaultValue = "")]
        public string BootstrapMode { get { return (string)this["bootstrapMode"]; } set { this["bootstrapMode"] = value; } }
        public static SettingsConfigurationSection Get() { return System.Configuration.ConfigurationManager.GetSection("devExpress/settings") as SettingsConfigurationSection; }
    }
}

namespace DevExpress.Utils.Imaging {
    /// <summary>Names the library's imaging namespace, which the Bootstrap fragment imports.</summary>
    public static class ImagingNamespace { }
}

namespace DevExpress.Data.Utils.ServiceModel {
    /// <summary>Names the library's service-model namespace, which the Bootstrap fragment imports.</summary>
    public static class ServiceModelNamespace { }
}
