// Stand-in for the outside framework's helpers: value managers, captions, enum and type helpers, value converters, file data and exception texts.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Reflection;
using DevExpress.ExpressApp.Model;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Persistent.Base {
    public interface IValueManager<ValueType> {
        ValueType Value { get; set; }
        bool CanManageValue { get; }
        void Clear();
    }
    /// <summary>Keeps one value per key; ValueManagerType (an open generic type with a string-key constructor) chooses where values live.</summary>
    public static class ValueManager {
        static readonly Dictionary<string, object> managers = new Dictionary<string, object>();
        static Type valueManagerType;
        public static Type ValueManagerType {
            get { return valueManagerType ?? typeof(StaticValueManager<>); }
            set {
                lock(managers) {
                    valueManagerType = value;
                    managers.Clear();
                }
            }
        }
        public static IValueManager<ValueType> GetValueManager<ValueType>(string key) {
            lock(managers) {
                object manager;
                string fullKey = typeof(ValueType).FullName + ":" + key;
                if(!managers.TryGetValue(fullKey, out manager)) {
                    manager = Activator.CreateInstance(ValueManagerType.MakeGenericType(typeof(ValueType)), key);
                    managers.Add(fullKey, manager);
                }
                return (IValueManager<ValueType>)manager;
            }
        }
    }
    /// <summary>One value for the whole process.</summary>
    public class StaticValueManager<ValueType> : IValueManager<ValueType> {
        public StaticValueManager(string key) { Key = key; }
        public string Key { get; private set; }
        public ValueType Value { get; set; }
        public bool CanManageValue { get { return true; } }
        public void Clear() { Value = default(ValueType); }
    }
    /// <summary>A file stored in an object.</summary>
    public interface IFileData {
        string FileName { get; set; }
        int Size { get; }
        void LoadFromStream(string fileName, Stream stream);
        void SaveToStream(Stream stream);
        void Clear();
    }
    /// <summary>The MIME type of a file by its extension.</summary>
    public static class ContentTypeHelper {
        static readonly Dictionary<string, string> types = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase) {
            { ".txt", "text/plain" }, { ".htm", "text/html" }, { ".html", "text/html" }, { ".xml", "text/xml" }, { ".csv", "text/csv" },
            { ".pdf", "application/pdf" }, { ".zip", "application/zip" }, { ".json", "application/json" },
            { ".png", "image/png" }, { ".jpg", "image/jpeg" }, { ".jpeg", "image/jpeg" }, { ".gif", "image/gif" }, { ".bmp", "image/bmp" },
            { ".tif", "image/tiff" }, { ".tiff", "image/tiff" }, { ".doc", "application/msword" }, { ".xls", "application/vnd.ms-excel" },
            { ".docx", "application/vnd.openxmlformats-officedocument.wordprocessingml.document" },
            { ".xlsx", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet" }
        };
        public static string GetContentType(string fileName) {
            string type;
            return fileName != null && types.TryGetValue(Path.GetExtension(fileName), out type) ? type : "application/octet-stream";
        }
    }
    /// <summary>Stores an image as PNG bytes.</summary>
    public class ImageValueConverter : ValueConverter {
        public override Type StorageType { get { return typeof(byte[]); } }
        public override object ConvertToStorageType(object value) {
            var image = value as Image;
            if(image == null) return null;
            using(var stream = new MemoryStream()) {
                image.Save(stream, ImageFormat.Png);
                return stream.ToArray();
            }
        }
        public override object ConvertFromStorageType(object value) {
            var bytes = value as byte[];
            if(bytes == null || bytes.Length == 0) return null;
            return Image.FromStream(new MemoryStream(bytes));
        }
    }
    /// <summary>Stores a color as its ARGB integer.</summary>
    public class ColorToIntConverter : ValueConverter {
        public override Type StorageType { get { return typeof(int); } }
        public override object ConvertToStorageType(object value) { return value is Color ? ((Color)value).ToArgb() : 0; }
        public override object ConvertFromStorageType(object value) { return value is int ? Color.FromArgb((int)value) : Color.Empty; }
    }
}

namespace DevExpress.Persistent.Base.General {
    public interface IEvent {
        object AppointmentId { get; }
        string Subject { get; set; }
        DateTime StartOn { get; set; }
        DateTime EndOn { get; set; }
        bool AllDay { get; set; }
    }
    public interface IRecurrentEvent : IEvent {
        string RecurrenceInfoXml { get; set; }
        IRecurrentEvent RecurrencePattern { get; set; }
    }
    public interface IPersistentEvent : IEvent {
        string Description { get; set; }
    }
    public interface IResource {
        object Id { get; }
        string Caption { get; set; }
    }
}

namespace DevExpress.ExpressApp.Utils {
    /// <summary>Texts from the Localization node of the model: a group path (backslash-separated) and an item name.</summary>
    public static partial class CaptionHelper {
        public static IModelApplication ApplicationModel { get; private set; }
        public static void Setup(IModelApplication model) { ApplicationModel = model; }
        /// <summary>The item's value in the current aspect, else the item name itself.</summary>
        public static string GetLocalizedText(string groupPath, string itemName) {
            IModelNode node = ApplicationModel != null ? (IModelNode)ApplicationModel.Localization : null;
            foreach(string group in groupPath.Split(new[] { '\\' }, StringSplitOptions.RemoveEmptyEntries)) {
                node = node != null ? node.GetNode(group) : null;
            }
            var item = node != null ? node.GetNode(itemName) as IModelLocalizationItem : null;
            return item != null && item.Value != null ? item.Value : itemName;
        }
    }
    /// <summary>The values of an enum and their captions (DisplayName or Description attribute, else the name in words).</summary>
    public partial class EnumDescriptor {
        public EnumDescriptor(Type enumType) {
            EnumType = Reflection.TypeHelper.IsNullable(enumType) ? Reflection.TypeHelper.GetUnderlyingType(enumType) : enumType;
        }
        public Type EnumType { get; private set; }
        public Array Values { get { return Enum.GetValues(EnumType); } }
        /// <summary>
        /// In this stub the caption comes only from the field's DisplayName or Description
        /// attribute, else from the field name turned into words. The model's localized enum
        /// captions are never read, unlike the framework, where captions localized in the
        /// application model take part.
        /// </summary>
        public string GetCaption(object value) {
            FieldInfo field = EnumType.GetField(Enum.GetName(EnumType, value) ?? "");
            if(field == null) return Convert.ToString(value);
            var displayName = (DisplayNameAttribute)Attribute.GetCustomAttribute(field, typeof(DisplayNameAttribute));
            if(displayName != null) return displayName.DisplayName;
            var description = (DescriptionAttribute)Attribute.GetCustomAttribute(field, typeof(DescriptionAttribute));
            if(description != null) return description.Description;
            return Model.DomainLogics.ModelClassLogic.CaptionFromName(field.Name);
        }
    }
    public partial class EnumDescriptor {
        /// <summary>The image of an enum value, named by its ImageName attribute; empty when it has none.</summary>
        public ImageInfo GetImageInfo(object value) {
            FieldInfo field = EnumType.GetField(Enum.GetName(EnumType, value) ?? "");
            var imageName = field == null ? null : (DevExpress.Persistent.Base.ImageNameAttribute)Attribute.GetCustomAttribute(field, typeof(DevExpress.Persistent.Base.ImageNameAttribute));
            return imageName == null ? ImageInfo.Empty : new ImageInfo(imageName.ImageName, null);
        }
    }
    /// <summary>The criteria function GetEnumCaption(value): the caption of an enum value.</summary>
    public class GetEnumCaptionOperator {
        public const string OperatorName = "GetEnumCaption";
        public static bool IsRegistered { get; private set; }
        /// <summary>
        /// In this stub Register only sets IsRegistered: no custom function is added to the
        /// criteria language, so a criteria string that calls GetEnumCaption is not resolved
        /// through this class. The framework's Register makes the function usable in criteria.
        /// Evaluate here is only a plain static method, and the class implements no criteria
        /// function interface.
        /// </summary>
        public static void Register() { IsRegistered = true; }
        public static string Evaluate(object value) {
            return value is Enum ? new EnumDescriptor(value.GetType()).GetCaption(value) : Convert.ToString(value);
        }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>Disposes objects one by one; a failure is kept and does not stop the others.</summary>
    public class SafeExecutor {
        readonly List<Exception> exceptions = new List<Exception>();
        public SafeExecutor(object owner) { Owner = owner; }
        public object Owner { get; private set; }
        public IList<Exception> Exceptions { get { return exceptions; } }
        public void Dispose(IDisposable obj) {
            if(obj == null) return;
            try { obj.Dispose(); }
            catch(Exception e) { exceptions.Add(e); }
        }
        public void Execute(Action action) {
            try { action(); }
            catch(Exception e) { exceptions.Add(e); }
        }
        /// <summary>Throws the first exception that was caught (with the others in its data), if any.</summary>
        public void ThrowExceptionIfAny() {
            if(exceptions.Count == 1) throw exceptions[0];
            if(exceptions.Count > 1) throw new AggregateException(exceptions);
        }
    }
}

namespace DevExpress.ExpressApp.Utils.Reflection {
    public static class TypeHelper {
        public static bool IsNullable(Type type) { return type.IsGenericType && type.GetGenericTypeDefinition() == typeof(Nullable<>); }
        public static Type GetUnderlyingType(Type type) { return Nullable.GetUnderlyingType(type) ?? type; }
        /// <summary>A new object of the type made by its constructor that fits the arguments.</summary>
        public static object CreateInstance(Type type, params object[] args) {
            if(type == null) throw new ArgumentNullException("type");
            return Activator.CreateInstance(type, args);
        }
    }
    public static class AssemblyHelper {
        /// <summary>Looks for the type in the named assembly, if it can be loaded; false when either is missing.</summary>
        public static bool TryGetType(string assemblyName, string typeName, out Type type) {
            type = null;
            Assembly assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(a => a.GetName().Name == assemblyName);
            if(assembly == null) {
                try { assembly = Assembly.Load(assemblyName); }
                catch(IOException) { return false; }
                catch(BadImageFormatException) { return false; }
            }
            type = assembly.GetType(typeName, false);
            return type != null;
        }
    }
}

namespace DevExpress.Utils.Design {
    public static class DesignTimeTools {
        /// <summary>True only inside a designer host; a running program sets nothing, so it is false.</summary>
        public static bool IsDesignMode { get; set; }
    }
}

namespace DevExpress.ExpressApp.Design {
    /// <summary>Converts between a business class and its full name, offering the registered classes that implement T.</summary>
    public class BusinessClassTypeConverter<T> : TypeConverter {
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override object ConvertFrom(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value) {
            var name = value as string;
            if(name == null) return base.ConvertFrom(context, culture, value);
            if(name.Length == 0) return null;
            DC.ITypeInfo info = XafTypesInfo.Instance.FindTypeInfo(name);
            return info != null ? info.Type : null;
        }
        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) return value is Type ? ((Type)value).FullName : "";
            return base.ConvertTo(context, culture, value, destinationType);
        }
        public override bool GetStandardValuesSupported(ITypeDescriptorContext context) { return true; }
        public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
            return new StandardValuesCollection(XafTypesInfo.Instance.PersistentTypes.Select(t => t.Type).Where(t => typeof(T).IsAssignableFrom(t)).ToList());
        }
    }
}

namespace DevExpress.ExpressApp.Localization {
    public enum ExceptionId { EmbeddedResourceStreamIsNotAvailable, ObjectNotFound, PropertyNotFound, UnableToPerformTheRequestedOperationEntityMemberIsMissed }
    /// <summary>The framework's exception texts by id.</summary>
    public partial class SystemExceptionResourceLocalizer {
        static readonly Dictionary<ExceptionId, string> texts = new Dictionary<ExceptionId, string> {
            { ExceptionId.EmbeddedResourceStreamIsNotAvailable, "The '{0}' embedded resource is not available." },
            { ExceptionId.ObjectNotFound, "The object '{0}' was not found." },
            { ExceptionId.PropertyNotFound, "The '{0}' property was not found." },
            { ExceptionId.UnableToPerformTheRequestedOperationEntityMemberIsMissed, "Unable to perform the requested operation: the '{0}' member of the '{1}' entity is missing." }
        };
        public static string GetExceptionMessage(ExceptionId id, params object[] args) {
            return string.Format(texts[id], args);
        }
    }
}
