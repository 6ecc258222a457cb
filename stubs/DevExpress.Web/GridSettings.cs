// Stand-in for the web-controls library's grid setting groups (cookies, data security, command buttons, adaptivity, client events, date-range filters) that the Bootstrap grid derives from.
using System;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>How a grid's vertical scroll bar scrolls: plainly, or loading rows page by page.</summary>
    public enum GridViewVerticalScrollBarStyle { Standard, Virtual, VirtualSmooth }

    public partial class ASPxGridViewSettings {
        public AutoFilterCondition AutoFilterCondition { get { return GetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default); } set { SetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default, value); } }
        public bool EnableFilterControlPopupMenuScrolling { get { return GetBoolProperty("EnableFilterControlPopupMenuScrolling", false); } set { SetBoolProperty("EnableFilterControlPopupMenuScrolling", false, value); } }
        public ScrollBarMode HorizontalScrollBarMode { get { return GetEnumProperty("HorizontalScrollBarMode", ScrollBarMode.Hidden); } set { SetEnumProperty("HorizontalScrollBarMode", ScrollBarMode.Hidden, value); } }
        public GridViewStatusBarMode ShowFilterBar { get { return GetEnumProperty("ShowFilterBar", GridViewStatusBarMode.Hidden); } set { SetEnumProperty("ShowFilterBar", GridViewStatusBarMode.Hidden, value); } }
        public GridViewVerticalScrollBarStyle VerticalScrollBarStyle { get { return GetEnumProperty("VerticalScrollBarStyle", GridViewVerticalScrollBarStyle.Standard); } set { SetEnumProperty("VerticalScrollBarStyle", GridViewVerticalScrollBarStyle.Standard, value); } }
    }

    /// <summary>What a grid keeps in a cookie between visits.</summary>
    public class ASPxGridViewCookiesSettings : ASPxGridCookiesSettings {
        public ASPxGridViewCookiesSettings(ASPxGridView grid) : base(grid) { }
        public bool Enabled { get { return GetBoolProperty("Enabled", false); } set { SetBoolProperty("Enabled", false, value); } }
        public string CookiesID { get { return GetStringProperty("CookiesID", string.Empty); } set { SetStringProperty("CookiesID", string.Empty, value); } }
        public bool StoreControlWidth { get { return GetBoolProperty("StoreControlWidth", false); } set { SetBoolProperty("StoreControlWidth", false, value); } }
    }

    /// <summary>Which data changes a grid allows; each default comes from the derived class.</summary>
    public class ASPxGridViewDataSecuritySettings : ASPxGridDataSecuritySettings, IGridDataSecuritySettings {
        public ASPxGridViewDataSecuritySettings(ASPxGridView grid) : base(grid) { }
        protected virtual bool GetDefaultAllowInsert() { return true; }
        protected virtual bool GetDefaultAllowEdit() { return true; }
        protected virtual bool GetDefaultAllowDelete() { return true; }
        public virtual bool AllowInsert { get { return GetBoolProperty("AllowInsert", GetDefaultAllowInsert()); } set { SetBoolProperty("AllowInsert", GetDefaultAllowInsert(), value); } }
        public virtual bool AllowEdit { get { return GetBoolProperty("AllowEdit", GetDefaultAllowEdit()); } set { SetBoolProperty("AllowEdit", GetDefaultAllowEdit(), value); } }
        public virtual bool AllowDelete { get { return GetBoolProperty("AllowDelete", GetDefaultAllowDelete()); } set { SetBoolProperty("AllowDelete", GetDefaultAllowDelete(), value); } }
        public DefaultBoolean AllowReadUnexposedColumnsFromClientApi { get { return GetDefaultBooleanProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default, value); } }
        public DefaultBoolean AllowReadUnlistedFieldsFromClientApi { get { return GetDefaultBooleanProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default, value); } }
    }

    /// <summary>The look of one kind of command button: its text, image and styles.</summary>
    public class GridCommandButtonSettingsBase : PropertiesBase {
        readonly ImageProperties image = new ImageProperties();
        readonly ButtonControlStyles styles;
        public GridCommandButtonSettingsBase(IPropertiesOwner owner) : base(owner) { styles = new ButtonControlStyles(owner as ISkinOwner); }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public ButtonType ButtonType { get { return GetEnumProperty("ButtonType", ButtonType.Link); } set { SetEnumProperty("ButtonType", ButtonType.Link, value); } }
        public ImageProperties Image { get { return image; } }
        public ButtonControlStyles Styles { get { return styles; } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            GridCommandButtonSettingsBase settings = source as GridCommandButtonSettingsBase;
            if(settings != null) image.Assign(settings.Image);
        }
    }
    public class GridViewCommandButtonSettings : GridCommandButtonSettings {
        public GridViewCommandButtonSettings(ASPxGridView grid) : base(grid) { }
    }
    public class GridViewAdaptiveCommandButtonSettings : GridCommandButtonSettings {
        public GridViewAdaptiveCommandButtonSettings(ASPxGridView grid) : base(grid) { }
    }
    public class GridViewCustomizationDialogCommandButtonSettings : GridCommandButtonSettingsBase {
        public GridViewCustomizationDialogCommandButtonSettings(IPropertiesOwner owner) : base(owner) { }
    }

    /// <summary>How a grid's edit-form popup adapts to a narrow window.</summary>
    public class GridEditFormPopupControlAdaptivitySettings : GridPopupControlAdaptivitySettings {
        public GridEditFormPopupControlAdaptivitySettings(IPropertiesOwner owner) : base(owner) { }
        /// <summary>The mode a new settings object has (a derived class sets its own).</summary>
        protected PopupControlAdaptivityMode DefaultMode { get; set; }
        public PopupControlAdaptivityMode Mode { get { return GetEnumProperty("Mode", DefaultMode); } set { SetEnumProperty("Mode", DefaultMode, value); } }
        public int SwitchAtWindowInnerWidth { get { return GetIntProperty("SwitchAtWindowInnerWidth", 0); } set { SetIntProperty("SwitchAtWindowInnerWidth", 0, value); } }
    }

    /// <summary>The client-side events of a grid.</summary>
    public class GridViewClientSideEvents : NamedClientSideEvents {
        public GridViewClientSideEvents() { }
        public GridViewClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        /// <summary>
        /// This stub has only six of the grid's client events; the library's
        /// GridViewClientSideEvents also has others, such as RowDblClick, BeginCallback and
        /// EndCallback, which a page cannot set here.
        /// </summary>
        public string ContextMenu { get { return GetEventHandler("ContextMenu"); } set { SetEventHandler("ContextMenu", value); } }
        public string ContextMenuItemClick { get { return GetEventHandler("ContextMenuItemClick"); } set { SetEventHandler("ContextMenuItemClick", value); } }
        public string CustomizationWindowCloseUp { get { return GetEventHandler("CustomizationWindowCloseUp"); } set { SetEventHandler("CustomizationWindowCloseUp", value); } }
        public string RowClick { get { return GetEventHandler("RowClick"); } set { SetEventHandler("RowClick", value); } }
        public string FocusedRowChanged { get { return GetEventHandler("FocusedRowChanged"); } set { SetEventHandler("FocusedRowChanged", value); } }
        public string SelectionChanged { get { return GetEventHandler("SelectionChanged"); } set { SetEventHandler("SelectionChanged", value); } }
    }

    /// <summary>The calendar of a column's date-range header filter; the derived class makes its properties.</summary>
    public class GridViewColumnDateRangeCalendarSettings : GridColumnDateRangeCalendarSettings {
        CalendarProperties properties;
        protected virtual CalendarProperties CreateProperties() { return new CalendarProperties(); }
        protected CalendarProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
        public CalendarFastNavProperties FastNavProperties { get { return Properties.FastNavProperties; } }
    }
    /// <summary>The date editors of a column's date-range header filter; the derived class makes their properties.</summary>
    public class GridViewColumnDateRangePickerSettings : GridColumnDateRangePickerSettings {
        DateEditProperties properties;
        protected virtual DateEditProperties CreateProperties() { return new DateEditProperties(); }
        protected DateEditProperties Properties { get { return properties ?? (properties = CreateProperties()); } }
        public CalendarFastNavProperties FastNavProperties { get { return Properties.CalendarProperties.FastNavProperties; } }
    }
    public partial class DateEditProperties {
        DateEditCalendarProperties calendarProperties;
        /// <summary>The drop-down calendar's settings.</summary>
        public DateEditCalendarProperties CalendarProperties { get { return calendarProperties ?? (calendarProperties = CreateCalendarProperties()); } }
    }

    /// <summary>When a date editor's drop-down calendar shows a single month: below a window width.</summary>
    public class DateEditCalendarAdaptivitySettings : CalendarAdaptivitySettings {
        public DateEditCalendarAdaptivitySettings(IPropertiesOwner owner) : base(owner) { }
    }
}

namespace DevExpress.Web {
    /// <summary>The client-side events of any control, by name.</summary>
    public class ClientSideEvents : ClientSideEventsBase {
        public ClientSideEvents() { }
        public ClientSideEvents(IPropertiesOwner owner) : base(owner) { }
    }
    /// <summary>Where the toolbox finds a control's bitmap: a derived class in the control's assembly.</summary>
    public class ToolboxBitmapAccess { }
}

namespace DevExpress.Web {
    public partial class StateManager {
        /// <summary>The stored value as T, or the default when none is stored.</summary>
        protected internal T GetObjectProperty<T>(string key, T defaultValue) {
            object value = ViewState[key];
            return value == null ? defaultValue : (T)value;
        }
    }
    public partial class ValidationSettings {
        ImageProperties errorImage;
        public string ErrorText { get; set; } = "Invalid value";
        public ImageProperties ErrorImage { get { return errorImage ?? (errorImage = new ImageProperties()); } }
    }
    public partial class ImageProperties {
        public ImageSpriteProperties SpritePropertiesInternal { get { return SpriteProperties; } }
    }
    public partial class ASPxEdit {
        /// <summary>Whether the editor's value passed its checks (set by validation).</summary>
        public bool IsValid { get { return GetBoolProperty("IsValid", true); } set { SetBoolProperty("IsValid", true, value); } }
        public bool ShowErrorFrame { get { return GetBoolProperty("ShowErrorFrame", true); } set { SetBoolProperty("ShowErrorFrame", true, value); } }
        public bool IsAccessibilityCompliantRender() { return ((ISkinOwner)this).IsAccessibilityCompliant(); }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>Turns an application-relative url (~/...) into one the browser can use.</summary>
    public static class UrlResolver {
        public static string ResolveUrl(string url) {
            if(string.IsNullOrEmpty(url) || !url.StartsWith("~/")) return url;
            string appPath = System.Web.HttpRuntime.AppDomainAppVirtualPath;
            if(string.IsNullOrEmpty(appPath)) return url.Substring(1);
            return System.Web.VirtualPathUtility.ToAbsolute(url, appPath);
        }
    }
}

namespace DevExpress.Web {
    /// <summary>The templates of a grid's parts (rows, cells, edit form ...), each an ITemplate set by the page.</summary>
    public class GridViewTemplates : PropertiesBase {
        public GridViewTemplates(IPropertiesOwner owner) : base(owner) { }
        /// <summary>
        /// This stub has only six part templates; the library's GridViewTemplates also has others,
        /// such as DetailRow, PreviewRow and TitlePanel.
        /// </summary>
        public System.Web.UI.ITemplate DataRow { get; set; }
        public System.Web.UI.ITemplate DataItem { get; set; }
        public System.Web.UI.ITemplate EditForm { get; set; }
        public System.Web.UI.ITemplate Header { get; set; }
        public System.Web.UI.ITemplate StatusBar { get; set; }
        public System.Web.UI.ITemplate EmptyDataRow { get; set; }
    }
}
