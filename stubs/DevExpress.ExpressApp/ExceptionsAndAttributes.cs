// Stand-in for the outside framework pieces that fragment 054 uses: the exception-text template, XPO class lookup, user-facing exceptions, the modifications controller, navigation and report attributes, the class type converter.
using System;
using System.Linq;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata;

namespace DevExpress.ExpressApp.Localization {
    public partial class SystemExceptionResourceLocalizer : IExceptionLocalizer<ExceptionId> {
        string IExceptionLocalizer<ExceptionId>.GetExceptionMessage(ExceptionId id, params object[] args) { return GetExceptionMessage(id, args); }
    }
    /// <summary>A source of exception texts by id.</summary>
    public interface IExceptionLocalizer<TId> {
        string GetExceptionMessage(TId id, params object[] args);
    }
    /// <summary>Formats an exception text of the given localizer.</summary>
    public static class ExceptionLocalizerTemplate<TLocalizer, TId> where TLocalizer : IExceptionLocalizer<TId>, new() {
        static readonly TLocalizer localizer = new TLocalizer();
        public static string GetExceptionMessage(TId id, params object[] args) { return localizer.GetExceptionMessage(id, args); }
    }
}

namespace DevExpress.ExpressApp.DC.Xpo {
    public partial class XpoTypeInfoSource {
        /// <summary>The persistence class info of a persistent type, or null for any other type.</summary>
        public XPClassInfo GetEntityClassInfo(Type type) {
            return type != null && typeof(XPBaseObject).IsAssignableFrom(type) ? XPDictionary.GetClassInfo(type) : null;
        }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>An error whose message is meant for the user as it is.</summary>
    public class UserFriendlyException : Exception {
        public UserFriendlyException(string message) : base(message) { }
        public UserFriendlyException(Exception innerException) : base(innerException.Message, innerException) { }
    }
}

namespace DevExpress.ExpressApp.Actions {
    /// <summary>An error raised while an action ran; it carries the action.</summary>
    public class ActionExecutionException : Exception {
        public ActionExecutionException(ActionBase action, Exception innerException)
            : base(innerException != null ? innerException.Message : "The action failed.", innerException) { Action = action; }
        public ActionBase Action { get; private set; }
    }
}

namespace DevExpress.ExpressApp.Templates {
    public static class FrameTemplateExtensions {
        /// <summary>Sets the caption of a window template; other templates have none.</summary>
        public static void SetCaption(this IFrameTemplate template, string caption) {
            var window = template as IWindowTemplate;
            if(window != null) window.SetCaption(caption);
        }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    /// <summary>Save, save-and-close and cancel of a detail view's changes.</summary>
    public class ModificationsController : ViewController<DetailView> {
        public ModificationsController() {
            SaveAction = new Actions.SimpleAction(this, "Save", "Save");
            SaveAction.Execute += (s, e) => Save();
            SaveAndCloseAction = new Actions.SimpleAction(this, "SaveAndClose", "Save");
            SaveAndCloseAction.Execute += (s, e) => { var window = Frame as Window; if(Save() && window != null) window.Close(); };
            CancelAction = new Actions.SimpleAction(this, "Cancel", "Save");
            CancelAction.Execute += (s, e) => { if(ObjectSpace != null) ObjectSpace.Rollback(); };
        }
        public Actions.SimpleAction SaveAction { get; private set; }
        public Actions.SimpleAction SaveAndCloseAction { get; private set; }
        public Actions.SimpleAction CancelAction { get; private set; }
        /// <summary>Commits the view's object space; false when there is none.</summary>
        protected virtual bool Save() {
            if(ObjectSpace == null) return false;
            ObjectSpace.CommitChanges();
            return true;
        }
    }
}

namespace DevExpress.Persistent.Base {
    /// <summary>Names the navigation group an item belongs to.</summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public sealed class NavigationItemAttribute : Attribute {
        public const string DefaultGroupName = "Default";
        public NavigationItemAttribute() : this(DefaultGroupName) { }
        public NavigationItemAttribute(string groupName) { GroupName = groupName; }
        public string GroupName { get; private set; }
    }
    /// <summary>Whether a class may be a report's data type: persistent classes are, unless VisibleInReports(false) says otherwise.</summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public sealed class VisibleInReportsAttribute : Attribute {
        public VisibleInReportsAttribute() : this(true) { }
        public VisibleInReportsAttribute(bool isVisible) { IsVisible = isVisible; }
        public bool IsVisible { get; private set; }
    }
    public class VisibleInReportsIndicator {
        public static readonly VisibleInReportsIndicator Instance = new VisibleInReportsIndicator();
        public void GetIsVisibleInReports(DevExpress.ExpressApp.DC.ITypeInfo typeInfo, ref bool result) {
            if(typeInfo == null) return;
            var attribute = typeInfo.Type == null ? null : (VisibleInReportsAttribute)Attribute.GetCustomAttribute(typeInfo.Type, typeof(VisibleInReportsAttribute), true);
            result = attribute != null ? attribute.IsVisible : typeInfo.IsPersistent;
        }
    }
    /// <summary>Converts between a class and its full name; offers the persistent classes, shown by their captions.</summary>
    public partial class LocalizedClassInfoTypeConverter : System.ComponentModel.TypeConverter {
        public override bool CanConvertFrom(System.ComponentModel.ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override bool CanConvertTo(System.ComponentModel.ITypeDescriptorContext context, Type destinationType) { return destinationType == typeof(string) || base.CanConvertTo(context, destinationType); }
        public override object ConvertFrom(System.ComponentModel.ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value) {
            var text = value as string;
            if(text == null) return base.ConvertFrom(context, culture, value);
            if(text.Length == 0) return null;
            var info = DevExpress.ExpressApp.XafTypesInfo.Instance.FindTypeInfo(text)
                ?? DevExpress.ExpressApp.XafTypesInfo.Instance.PersistentTypes.FirstOrDefault(t => CaptionOf(t.Type) == text);
            return info != null ? info.Type : null;
        }
        public override object ConvertTo(System.ComponentModel.ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) return value is Type ? CaptionOf((Type)value) : "";
            return base.ConvertTo(context, culture, value, destinationType);
        }
        static string CaptionOf(Type type) { return DevExpress.ExpressApp.Model.DomainLogics.ModelClassLogic.CaptionFromName(type.Name); }
        public override bool GetStandardValuesSupported(System.ComponentModel.ITypeDescriptorContext context) { return true; }
        public override StandardValuesCollection GetStandardValues(System.ComponentModel.ITypeDescriptorContext context) {
            return new StandardValuesCollection(GetSourceCollection(context));
        }
    }
}

namespace DevExpress.ExpressApp.Model.NodeWrappers { /// <summary>The model node wrappers (none used here; fragment 005 names it).</summary>
    internal static class NamespaceDoc { } }
