// Stand-in for the web-controls library's editors, popups, collections and serialization names that the scheduler fragment (004) uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Utils {
    public sealed class DXBrowsableAttribute : Attribute {
        public DXBrowsableAttribute(bool arg0) { }
    }
    public class DXCollection<T> { }
    public class DXCollectionBase<T> {
        public void ForEach(object arg0) { }
        public object IndexOf(object item) { return default(object); }
    }
}

namespace DevExpress.Utils.Serializing {
    [Flags] public enum XtraSerializationFlags { Cached = 1, DefaultValue = 2 }
    public enum XtraSerializationVisibility { Content, Hidden }
}

namespace DevExpress.Web {
    /// <summary>How an editor checks its value: the settings object that an edit-properties class exposes.</summary>
    public partial class ValidationSettings { }
    public class ASPxButton : ASPxWebControl {
        public bool AutoPostBack { get; set; }
        public ASPxWebControl ParentSkinOwner { get; set; }
        public string ClientInstanceName { get; set; }
        public bool ClientVisible { get; set; }
        public string Text { get; set; }
    }
    public class ASPxCalendar : ASPxEditBase {
        protected virtual EditPropertiesBase CreateProperties() { return default(EditPropertiesBase); }
        protected virtual bool AllowClientSideRendering() { return default(bool); }
        public virtual void RegisterEditorIncludeScripts() { }
        protected virtual DateTime GetActualTodayDate() { return default(DateTime); }
        public void RegisterIncludeScript(Type arg0, string schedulerCalendarScriptResourceName) { }
        public DateTime EffectiveVisibleDate { get; set; }
        public object Columns { get; set; }
        public object Rows { get; set; }
    }
    public class ASPxComboBox : ASPxEditBase { }
    public class ASPxDataWebControl : ASPxWebControl {
        public virtual string DataMember { get; set; }
        public virtual object DataSource { get; set; }
        public virtual string DataSourceID { get; set; }
        protected virtual void OnDataBound(EventArgs e) { }
        protected virtual void PerformDataBinding(string dataHelperName, IEnumerable data) { }
        protected virtual void RegisterDataHelpers() { }
        protected virtual DevExpress.XtraScheduler.DataHelperBase CreateDataHelper(string name) { return null; }
        public object DataContainer { get; set; }
        public void RaiseDataBound() { }
        public DataSourceView GetData(string appointmentsDataHelperName) { return default(DataSourceView); }
        public void RegisterIncludeScript(Type arg0, string arg1) { }
        public object Hashtable { get; set; }
    }
    public class ASPxDateEdit : ASPxEditBase {
        public DateTime Date { get; set; }
    }
    public class ASPxInternalWebControl : ASPxWebControl {
        protected virtual void ClearControlFields() { }
        protected virtual void PrepareControlHierarchy() { }
        protected virtual void PrepareResourcesListBox() { }
        public object ShowSizeGrip { get; set; }
    }
    public class ASPxListBox : ASPxEditBase {
        public ASPxWebControl ParentSkinOwner { get; set; }
    }
    public partial class ASPxPopupControl : ASPxWebControl {
        protected virtual bool HideBodyScrollWhenModal() { return default(bool); }
        protected virtual bool LoadWindowsState(string state) { return default(bool); }
        protected virtual bool IsDefaultAppearanceEnabled() { return default(bool); }
        public bool AccessibilityCompliant { get; set; }
        public object PopupElementID { get; set; }
        public ASPxWebControl ParentSkinOwner { get; set; }
        public bool ShowFooter { get; set; }
        public ITemplate FooterContentTemplate { get; set; }
        public object ShowSizeGrip { get; set; }
        public bool AllowResize { get; set; }
        public object FooterStyle { get; set; }
        public bool EnableClientSideAPI { get; set; }
        public object PopupAnimationType { get; set; }
        public object CloseAnimationType { get; set; }
        public PopupHorizontalAlign PopupHorizontalAlign { get; set; }
        public PopupVerticalAlign PopupVerticalAlign { get; set; }
        public object Modal { get; set; }
        public bool AllowDragging { get; set; }
        public bool ShowHeader { get; set; }
        public bool CloseOnEscape { get; set; }
        public object SettingsAdaptivity { get; set; }
        public ASPxPopupControl() { }
        public ASPxPopupControl(ASPxWebControl ownerControl) { OwnerControl = ownerControl; }
        /// <summary>The control whose popup this is (null for a page's own popup).</summary>
        public ASPxWebControl OwnerControl { get; private set; }
    }
    public class ASPxPopupMenu : ASPxWebControl { }
}

namespace DevExpress.Web.Internal {
    public static class ColorUtils {
        public static string ToHexColor(System.Drawing.Color color) {
            return color.IsEmpty ? null : string.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B);
        }
    }
}

namespace DevExpress.XtraScheduler {
    public class DataHelperBase { }
}

namespace DevExpress.Web.ASPxScheduler {
    public class AttributesRange { }
}
