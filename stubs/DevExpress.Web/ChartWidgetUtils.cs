// Stand-in members of the web controls' data-control base, collections and utilities that fragment 053's client widgets (charts,
// range selector, their axes, series, strips and constant lines) use (written from those callers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    public partial class ASPxDataWebControl : IDataSourceViewSchemaAccessor {
        /// <summary>Whether the control renders for screen readers (its AccessibilityCompliant setting).</summary>
        public bool IsAccessibilityCompliantRender() { return ((ISkinOwner)this).IsAccessibilityCompliant(); }
        /// <summary>Whether the control is shown on the client (it is visible and not hidden there).</summary>
        public bool IsClientVisible() { return Visible && GetBoolProperty("ClientVisible", true); }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        protected DefaultBoolean RightToLeftInternal { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        /// <summary>Whether the control renders right to left: as set, else as the current culture writes.</summary>
        protected bool IsRightToLeft() {
            if(RightToLeftInternal != DefaultBoolean.Default) return RightToLeftInternal == DefaultBoolean.True;
            return CultureInfo.CurrentUICulture.TextInfo.IsRightToLeft;
        }
        protected bool IsBoundUsingDataSourceID() { return !string.IsNullOrEmpty(DataSourceID); }
        /// <summary>Whether the control has been data bound (in this request).</summary>
        protected bool Bound { get; private set; }
        protected override void OnDataBinding(EventArgs e) {
            Bound = true;
            base.OnDataBinding(e);
        }
        /// <summary>Whether the control takes input: it and its parents are enabled.</summary>
        protected new bool IsEnabled() { return base.IsEnabled; }
        protected decimal GetDecimalProperty(string key, decimal defaultValue) { return (decimal)GetObjectProperty(key, defaultValue); }
        protected void SetDecimalProperty(string key, decimal defaultValue, decimal value) { SetObjectProperty(key, defaultValue, value); }
        /// <summary>Registers the jQuery script the control's client widget needs.</summary>
        protected void RegisterJQueryScript(Page page) { RegistrationUtils.RegisterJQueryScript(page); }
        /// <summary>Registers a script block under the key (once per page).</summary>
        protected void RegisterScriptBlock(string key, string script) {
            if(Page != null && !Page.ClientScript.IsClientScriptBlockRegistered(GetType(), key))
                Page.ClientScript.RegisterClientScriptBlock(GetType(), key, script, true);
        }
        /// <summary>The schema a designer gives the data source view.</summary>
        object IDataSourceViewSchemaAccessor.DataSourceViewSchema { get; set; }
    }

    public partial class Collection {
        int updateCount;
        /// <summary>The collection as a list (its items in order).</summary>
        protected IList List { get { return this; } }
        /// <summary>The items, as a list.</summary>
        protected IList CollectionItems { get { return (IList)InnerList; } }
        public void CopyTo(Array array, int index) { ((ICollection)this).CopyTo(array, index); }
        /// <summary>Changes between BeginUpdate and EndUpdate are announced once, at the end.</summary>
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if(updateCount > 0 && --updateCount == 0) Changed(); }
        protected bool IsUpdateLocked { get { return updateCount > 0; } }
        /// <summary>A copy of the item (of its own type, with its settings), not yet in a collection.</summary>
        protected T CloneItem<T>(T item) where T : CollectionItem {
            T copy = (T)CreateItem(item.GetType());
            copy.Assign(item);
            return copy;
        }
    }
    /// <summary>An item belongs to the control of its collection: it asks that control.</summary>
    public partial class CollectionItem : IWebControlObject {
        IWebControlObject OwnerObject { get { return Collection == null ? null : Collection.Owner; } }
        bool IWebControlObject.IsDesignMode() { return OwnerObject != null && OwnerObject.IsDesignMode(); }
        bool IWebControlObject.IsLoading() { return OwnerObject != null && OwnerObject.IsLoading(); }
        bool IWebControlObject.IsRendering() { return OwnerObject != null && OwnerObject.IsRendering(); }
        void IWebControlObject.LayoutChanged() { if(OwnerObject != null) OwnerObject.LayoutChanged(); }
        void IWebControlObject.TemplatesChanged() { if(OwnerObject != null) OwnerObject.TemplatesChanged(); }
    }
    public partial class CustomCollection<T> {
        /// <summary>Takes the values of the source in place of its own.</summary>
        public void Assign(IEnumerable<T> source) {
            Clear();
            if(source != null) AddRange(source);
        }
    }
    public partial class DateTimeCollection {
        public void Assign(IEnumerable<DateTime> source) {
            Clear();
            if(source != null) AddRange(source);
        }
    }
}

namespace DevExpress.Web.Internal {
    public static partial class CommonUtils {
        public static void CheckNegativeValue(double value, string name) {
            if(value < 0) throw new ArgumentOutOfRangeException(name, "The value of '" + name + "' cannot be negative.");
        }
        /// <summary>True when both arrays hold equal items in the same order (two nulls are equal).</summary>
        public static bool AreEqualsArrays(Array first, Array second) {
            if(first == null || second == null) return first == second;
            if(first.Length != second.Length) return false;
            for(int i = 0; i < first.Length; i++) if(!Equals(first.GetValue(i), second.GetValue(i))) return false;
            return true;
        }
        /// <summary>Whether two values are equal; with convertToString, values of different types compare by their invariant text.</summary>
        public static bool AreEqual(object first, object second, bool convertToString) {
            if(Equals(first, second)) return true;
            if(!convertToString || first == null || second == null) return false;
            return string.Equals(Convert.ToString(first, CultureInfo.InvariantCulture), Convert.ToString(second, CultureInfo.InvariantCulture), StringComparison.Ordinal);
        }
        /// <summary>The value as the type (text is read in the invariant culture); when it cannot be converted, an error or (throwOnError false)
        /// the value as it is.</summary>
        public static object ConvertToType(object value, Type type, bool throwOnError) {
            if(value == null || type == null || type == typeof(object) || type.IsInstanceOfType(value)) return value;
            try {
                Type target = Nullable.GetUnderlyingType(type) ?? type;
                if(target.IsEnum) return value is string ? Enum.Parse(target, (string)value, true) : Enum.ToObject(target, value);
                if(target == typeof(DateTime) && value is string) return DateTime.Parse((string)value, CultureInfo.InvariantCulture);
                return Convert.ChangeType(value, target, CultureInfo.InvariantCulture);
            } catch(Exception e) when(e is FormatException || e is InvalidCastException || e is OverflowException || e is ArgumentException) {
                if(throwOnError) throw;
                return value;
            }
        }
        /// <summary>An argument value converted to the axis's value type; a value that cannot be converted is an error naming the owner.</summary>
        public static object GetConvertedArgumentValue(object value, Type valueType, string ownerName) { return GetConvertedArgumentValue(value, valueType, ownerName, true); }
        /// <summary>As above; without throwOnError a value that cannot be converted is kept as it is.</summary>
        public static object GetConvertedArgumentValue(object value, Type valueType, string ownerName, bool throwOnError) {
            if(!throwOnError) return ConvertToType(value, valueType, false);
            try {
                return ConvertToType(value, valueType, true);
            } catch(Exception e) when(e is FormatException || e is InvalidCastException || e is OverflowException || e is ArgumentException) {
                throw new ArgumentException(string.Format("{0}: the value '{1}' cannot be converted to {2}.", ownerName, value, valueType.Name), e);
            }
        }
        public static IStateManager[] GetMergedStateManagedObjects(IStateManager[] objects, params IStateManager[] addition) {
            return ViewStateUtils.GetMergedStateManagedObjects(objects, addition);
        }
    }
    public static partial class ColorUtils {
        /// <summary>The colour the text names (a name, #rgb/#rrggbb or rgb()/rgba()); Color.Empty when it names none.</summary>
        public static Color ParseColor(string text) {
            Color color = Color.Empty;
            if(TryParseColor(text, ref color)) return color;
            return ParseRGBAColor(text);
        }
    }
    /// <summary>Registers the client libraries the client widgets need (as script resources of the page).</summary>
    public static partial class RenderUtils {
        /// <summary>Hands the posted values to every control in the tree that takes posted data (the control itself too when includeRoot).</summary>
        public static void LoadPostDataRecursive(Control control, System.Collections.Specialized.NameValueCollection postCollection, bool includeRoot) {
            if(control == null || postCollection == null) return;
            IPostBackDataHandler handler = control as IPostBackDataHandler;
            if(includeRoot && handler != null && !string.IsNullOrEmpty(control.UniqueID)) handler.LoadPostData(control.UniqueID, postCollection);
            foreach(Control child in control.Controls) LoadPostDataRecursive(child, postCollection, true);
        }
    }
    public static class RegistrationUtils {
        public const string JQueryScriptResourceName = "DevExpress.Web.Scripts.jquery.js";
        public const string GlobalizeScriptResourceName = "DevExpress.Web.Scripts.globalize.js";
        public const string DevExtremeBaseScriptResourceName = "DevExpress.Web.Scripts.dx.web.js";
        public static void RegisterJQueryScript(Page page) { RegisterScript(page, typeof(RegistrationUtils), JQueryScriptResourceName); }
        public static void RegisterGlobalizeScript(Page page) { RegisterScript(page, typeof(RegistrationUtils), GlobalizeScriptResourceName); }
        public static void RegisterDevExtremeBaseScript(Page page, Type type) { RegisterScript(page, type ?? typeof(RegistrationUtils), DevExtremeBaseScriptResourceName); }
        static void RegisterScript(Page page, Type type, string resourceName) { if(page != null) ResourceManager.RegisterScriptResource(page, type, resourceName); }
    }
}
