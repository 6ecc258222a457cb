// Stand-in for the web-controls library's attributes, style and image-property classes that the Bootstrap fragment (053) names:
// each style is an appearance style of its element, each image-property class a picture with its size and text.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web {
    /// <summary>A member's description, looked up by key in the library's texts (the key when there is none).</summary>
    [AttributeUsage(AttributeTargets.All)]
    public class DevExpressWebLocalizedDescriptionAttribute : DescriptionAttribute {
        /// <summary>
        /// In this stub the description is the key itself, passed unchanged to
        /// DescriptionAttribute, whereas the library's attribute looks the key up in its localized
        /// texts.
        /// </summary>
        public DevExpressWebLocalizedDescriptionAttribute(string key) : base(key) { Key = key; }
        public string Key { get; private set; }
    }
    [AttributeUsage(AttributeTargets.All)]
    public class DevExpressWebBootstrapLocalizedDescriptionAttribute : DevExpressWebLocalizedDescriptionAttribute {
        public DevExpressWebBootstrapLocalizedDescriptionAttribute(string key) : base(key) { }
    }
    [AttributeUsage(AttributeTargets.All)]
    public class DevExpressBootstrapWebLocalizedDescriptionAttribute : DevExpressWebLocalizedDescriptionAttribute {
        public DevExpressBootstrapWebLocalizedDescriptionAttribute(string key) : base(key) { }
    }
}

namespace DevExpress.Utils.Design {
    /// <summary>The designer category of a member.</summary>
    [AttributeUsage(AttributeTargets.All)]
    public class DXCategoryAttribute : CategoryAttribute {
        public DXCategoryAttribute(string category) : base(category) { }
    }
    public static class CategoryName {
        public const string Appearance = "Appearance";
        public const string ClientSide = "Client-Side";
        public const string Misc = "Misc";
        public const string Settings = "Settings";
    }
    /// <summary>Names the client-side documentation of a control.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class DXClientDocumentationProviderWebAttribute : Attribute {
        public DXClientDocumentationProviderWebAttribute(string name) { Name = name; }
        public string Name { get; private set; }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A control whose children render it: it writes no root tag of its own.</summary>
    public interface ISimpleRenderControl { }
}

namespace DevExpress.Web {
    /// <summary>A named set of images of a control: an image is made on first use, its Url taken from the name.</summary>
    public class ImagesBase : PropertiesBase {
        readonly Dictionary<string, ImageProperties> items = new Dictionary<string, ImageProperties>();
        public ImagesBase(ISkinOwner owner) : base(owner as IPropertiesOwner) { }
        public ImageProperties GetImageProperties(Page page, string name) {
            ImageProperties result;
            if(!items.TryGetValue(name, out result)) {
                result = new ImageProperties(name + ".png");
                items[name] = result;
            }
            return result;
        }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            ImagesBase images = source as ImagesBase;
            if(images == null) return;
            foreach(KeyValuePair<string, ImageProperties> pair in images.items)
                GetImageProperties(null, pair.Key).Assign(pair.Value);
        }
    }
    public class EditorDecorationStyle : AppearanceStyle { }
    public class ReadOnlyStyle : AppearanceStyle { }
    public class DisabledStyle : AppearanceStyle { }
    public class EditButtonStyle : ButtonStyle { }
    public class HelpTextStyle : AppearanceStyle { }
    public class EditorCaptionStyle : AppearanceStyle { }
    public class EditorCaptionCellStyle : AppearanceStyle { }
    public class EditorRootStyle : AppearanceStyle { }
    public class SpinButtonStyle : EditButtonStyle { }
    public class CalendarElementStyle : AppearanceStyle { }
    public class CalendarHeaderFooterStyle : AppearanceStyle { }
    public class CalendarFastNavItemStyle : AppearanceStyle { }
    public class LoadingPanelStyle : AppearanceStyle { }
    public class LinkStyle : AppearanceStyle { }
    public class ListBoxItemStyle : AppearanceStyle { }
    public class TabStyle : AppearanceStyle { }
    public class LayoutGroupCellStyle : AppearanceStyle { }
    public class LayoutItemCellStyle : AppearanceStyle { }
    /// <summary>An image with a state: its pictures when hovered, pressed, checked or disabled (by url).</summary>
    public class ImagePropertiesEx : ImageProperties {
        public ImagePropertiesEx() { }
        public ImagePropertiesEx(string url) : base(url) { }
        public string UrlHottracked { get { return GetStringProperty("UrlHottracked", string.Empty); } set { SetStringProperty("UrlHottracked", string.Empty, value); } }
        public string UrlPressed { get { return GetStringProperty("UrlPressed", string.Empty); } set { SetStringProperty("UrlPressed", string.Empty, value); } }
        public string UrlDisabled { get { return GetStringProperty("UrlDisabled", string.Empty); } set { SetStringProperty("UrlDisabled", string.Empty, value); } }
        public string UrlChecked { get { return GetStringProperty("UrlChecked", string.Empty); } set { SetStringProperty("UrlChecked", string.Empty, value); } }
        public string SpriteCssClass { get { return GetStringProperty("SpriteCssClass", string.Empty); } set { SetStringProperty("SpriteCssClass", string.Empty, value); } }
        public string IconID { get { return GetStringProperty("IconID", string.Empty); } set { SetStringProperty("IconID", string.Empty, value); } }
    }
    public class ButtonImageProperties : ImagePropertiesEx {
        public ButtonImageProperties() { }
        public ButtonImageProperties(string url) : base(url) { }
    }
    public class InternalCheckBoxImageProperties : ImagePropertiesEx { }
    public class TabImageProperties : ImagePropertiesEx { }
    public class ItemImageProperties : ImagePropertiesEx { }
    public class MenuItemImageProperties : ItemImageProperties { }
    public class MenuScrollButtonImageProperties : ImagePropertiesEx { }
}

namespace DevExpress.Web {
    /// <summary>The names and version the library's design-time attributes refer to.</summary>
    public static class AssemblyInfo {
        public const string Version = "18.1.15.0";
        public const string VSuffix = ".v18.1";
        public const string DXTabBootstrap = "DX.18.1: Bootstrap";
        public const string DXTabBootstrapControls = "DX.18.1: Bootstrap Controls";
        public const string SRAssemblyWebDesign = "DevExpress.Web" + VSuffix + ".Design";
        public const string SRAssemblyWebDesignFull = SRAssemblyWebDesign + ", Version=" + Version + ", Culture=neutral, PublicKeyToken=b88d1754d700e49a";
        public const string SRAssemblyWebControlsDesignFull = "DevExpress.Web.ASPxThemes" + VSuffix + ", Version=" + Version + ", Culture=neutral, PublicKeyToken=b88d1754d700e49a";
        public const string SRAssemblyBootstrapDesign = "DevExpress.Web.Bootstrap" + VSuffix + ".Design";
        public const string AssemblyBootstrapDesign = SRAssemblyBootstrapDesign;
        public const string SRAssemblyBootstrapDesignFull = SRAssemblyBootstrapDesign + ", Version=" + Version + ", Culture=neutral, PublicKeyToken=b88d1754d700e49a";
    }
    /// <summary>The designer categories of members.</summary>
    public static class CategoryNames {
        public const string Appearance = "Appearance";
        public const string Behavior = "Behavior";
        public const string Layout = "Layout";
        public const string Misc = "Misc";
        public const string Settings = "Settings";
        public const string Data = "Data";
        public const string ClientSide = "Client-Side";
    }
    /// <summary>The library's texts for the designer's property categories.</summary>
    public static class SR {
        public const string PropertyCategory_Appearance = "Appearance";
        public const string PropertyCategory_Behavior = "Behavior";
        public const string PropertyCategory_Layout = "Layout";
        public const string PropertyCategory_Misc = "Misc";
        public const string PropertyCategory_Settings = "Settings";
    }
    /// <summary>Converts a text to the value it reads as: a number, a date, true/false, or the text itself.</summary>
    public class StringToObjectTypeConverter : TypeConverter {
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override object ConvertFrom(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value) {
            string text = value as string;
            if(text == null) return base.ConvertFrom(context, culture, value);
            if(text.Length == 0) return null;
            decimal number;
            if(decimal.TryParse(text, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, out number)) return number;
            bool flag;
            if(bool.TryParse(text, out flag)) return flag;
            DateTime date;
            if(DateTime.TryParse(text, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, out date)) return date;
            return text;
        }
        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) return value is IFormattable ? ((IFormattable)value).ToString(null, System.Globalization.CultureInfo.InvariantCulture) : Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
    /// <summary>Converts a type name to the type and back.</summary>
    public class TypeTypeConverter : TypeConverter {
        /// <summary>The types offered in a list; null offers none.</summary>
        protected virtual Type[] GetSupportedTypes() { return null; }
        public override bool GetStandardValuesSupported(ITypeDescriptorContext context) { return GetSupportedTypes() != null; }
        public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) { return new StandardValuesCollection(GetSupportedTypes() ?? new Type[0]); }
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override object ConvertFrom(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value) {
            string name = value as string;
            return name == null ? base.ConvertFrom(context, culture, value) : name.Length == 0 ? null : Type.GetType(name, false);
        }
        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) return value is Type ? ((Type)value).FullName : string.Empty;
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
    /// <summary>A list of dates (e.g. holidays), written as comma-separated invariant dates.</summary>
    [TypeConverter(typeof(DateTimeCollectionConverter))]
    public partial class DateTimeCollection : List<DateTime> {
        public override string ToString() { return string.Join(",", ConvertAll(d => d.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture))); }
    }
    public class DateTimeCollectionConverter : TypeConverter {
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override object ConvertFrom(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value) {
            string text = value as string;
            if(text == null) return base.ConvertFrom(context, culture, value);
            DateTimeCollection result = new DateTimeCollection();
            foreach(string part in text.Split(',')) if(part.Trim().Length > 0) result.Add(DateTime.Parse(part.Trim(), System.Globalization.CultureInfo.InvariantCulture));
            return result;
        }
    }
}

namespace DevExpress.Data.Access { public static class AccessNamespace { } }
namespace DevExpress.Web.Design { public static class DesignNamespace { } }
namespace DevExpress.Utils.Text { public static class TextNamespace { } }
namespace DevExpress.Web.Scripts { public static class ScriptsNamespace { } }
namespace DevExpress.Web.Internal.Platform { public static class PlatformNamespace { } }
namespace DevExpress.Utils.Serializing.Localization { public static class SerializingLocalizationNamespace { } }
namespace DevExpress.Utils.About { public static class AboutNamespace { } }
namespace System.Drawing.ComponentModel { public static class DrawingComponentModelNamespace { } }
namespace DevExpress.Utils.Serializing.Helpers { public static class SerializingHelpersNamespace { } }
namespace DevExpress.Utils.Text.Internal { public static class TextInternalNamespace { } }
namespace DevExpress.XtraCharts.Native { public static class ChartsNativeNamespace { } }
namespace DevExpress.XtraCharts.Design { public static class ChartsDesignNamespace { } }
namespace DevExpress.XtraCharts.Web { public static class ChartsWebNamespace { } }
