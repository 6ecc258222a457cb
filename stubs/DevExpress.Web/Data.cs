// Stand-in for the web-controls library's data-bound control base: named data helpers that select rows from a data source object
// or a data source control and hand them to the control; plus the calendar and date editors.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.XtraScheduler {
    /// <summary>Selects the rows of one data source (an object, or the data source control named by DataSourceID) for its control.</summary>
    public class DataHelperBase {
        public DataHelperBase(DevExpress.Web.ASPxDataWebControl control, string name) { Control = control; Name = name; }
        public DevExpress.Web.ASPxDataWebControl Control { get; private set; }
        public string Name { get; private set; }
        public object DataSource { get; set; }
        public string DataSourceID { get; set; }
        public string DataMember { get; set; }
        protected virtual DataSourceSelectArguments CreateDataSourceSelectArguments() { return DataSourceSelectArguments.Empty; }
        protected virtual void ConnectToData() { }
        /// <summary>The data source: the control named by DataSourceID, else the DataSource object (wrapped as a read-only source).</summary>
        public IDataSource GetDataSource() {
            if(!string.IsNullOrEmpty(DataSourceID) && Control != null) {
                Control found = Control.NamingContainer != null ? Control.NamingContainer.FindControl(DataSourceID) : null;
                if(found == null && Control.Page != null) found = Control.Page.FindControl(DataSourceID);
                IDataSource source = found as IDataSource;
                if(source != null) return source;
            }
            IDataSource direct = DataSource as IDataSource;
            if(direct != null) return direct;
            return DataSource == null ? null : new DevExpress.Web.ReadOnlyDataSource(DataSource, DataMember);
        }
        public DataSourceView GetView() { IDataSource source = GetDataSource(); return source == null ? null : source.GetView(DataMember ?? string.Empty); }
        /// <summary>Selects the rows and gives them to the control.</summary>
        public void PerformSelect() {
            ConnectToData();
            DataSourceView view = GetView();
            if(view == null) { Control.PerformDataBindingInternal(Name, null); return; }
            view.Select(CreateDataSourceSelectArguments(), data => Control.PerformDataBindingInternal(Name, data));
        }
    }
}

namespace DevExpress.Web {
    /// <summary>The data helper that a data-bound control makes by default.</summary>
    public class DataHelper : DevExpress.XtraScheduler.DataHelperBase {
        public DataHelper(ASPxDataWebControl control, string name) : base(control, name) { }
        /// <summary>The default helper selects its control's own data source (DataSource or DataSourceID, and DataMember), as it is when the control binds.</summary>
        protected override void ConnectToData() {
            DataSource = Control.DataSource;
            DataSourceID = Control.DataSourceID;
            DataMember = Control.DataMember;
        }
    }
    /// <summary>The data helpers of a control, by name.</summary>
    public class DataContainer {
        readonly Dictionary<string, DevExpress.XtraScheduler.DataHelperBase> helpers = new Dictionary<string, DevExpress.XtraScheduler.DataHelperBase>();
        public void RegisterDataHelper(DevExpress.XtraScheduler.DataHelperBase helper) { if(helper != null) helpers[helper.Name] = helper; }
        public DevExpress.XtraScheduler.DataHelperBase this[string name] { get { DevExpress.XtraScheduler.DataHelperBase helper; return helpers.TryGetValue(name, out helper) ? helper : null; } }
        public IEnumerable<DevExpress.XtraScheduler.DataHelperBase> Helpers { get { return helpers.Values; } }
    }
    /// <summary>A plain object (a list, a table) seen as a data source with one read-only view.</summary>
    public class ReadOnlyDataSource : IDataSource {
        readonly object data;
        readonly string member;
        public ReadOnlyDataSource(object data, string member) { this.data = data; this.member = member; }
        public event EventHandler DataSourceChanged { add { } remove { } }
        public DataSourceView GetView(string viewName) { return new View(this); }
        public ICollection GetViewNames() { return new[] { member ?? string.Empty }; }
        class View : DataSourceView {
            readonly ReadOnlyDataSource owner;
            public View(ReadOnlyDataSource owner) : base(owner, owner.member ?? string.Empty) { this.owner = owner; }
            protected override IEnumerable ExecuteSelect(DataSourceSelectArguments arguments) {
                System.ComponentModel.IListSource listSource = owner.data as System.ComponentModel.IListSource;
                if(listSource != null) return listSource.GetList();
                return owner.data as IEnumerable ?? new[] { owner.data };
            }
        }
    }
    /// <summary>A control that binds to data through named data helpers: DataBind selects each helper's rows.</summary>
    public partial class ASPxDataWebControl : ASPxWebControl {
        DataContainer dataContainer;
        public virtual string DataMember { get; set; }
        public virtual object DataSource { get; set; }
        public virtual string DataSourceID { get; set; }
        public DataContainer DataContainer {
            get {
                if(dataContainer == null) { dataContainer = new DataContainer(); RegisterDataHelpers(); }
                return dataContainer;
            }
        }
        protected virtual void RegisterDataHelpers() { DataContainer.RegisterDataHelper(CreateDataHelper(string.Empty)); }
        protected virtual DevExpress.XtraScheduler.DataHelperBase CreateDataHelper(string name) { return new DataHelper(this, name); }
        protected internal virtual void PerformDataBinding(string dataHelperName, IEnumerable data) { }
        internal void PerformDataBindingInternal(string dataHelperName, IEnumerable data) { PerformDataBinding(dataHelperName, data); }
        public event EventHandler DataBound;
        protected virtual void OnDataBound(EventArgs e) { if(DataBound != null) DataBound(this, e); }
        public void RaiseDataBound() { OnDataBound(EventArgs.Empty); }
        /// <summary>Selects the rows of every data helper, then raises DataBound.</summary>
        public override void DataBind() {
            OnDataBinding(EventArgs.Empty);
            foreach(DevExpress.XtraScheduler.DataHelperBase helper in new List<DevExpress.XtraScheduler.DataHelperBase>(DataContainer.Helpers)) helper.PerformSelect();
            OnDataBound(EventArgs.Empty);
        }
        public DataSourceView GetData(string dataHelperName) { DevExpress.XtraScheduler.DataHelperBase helper = DataContainer[dataHelperName]; return helper == null ? null : helper.GetView(); }
    }
    public enum FastNavigationDisplayMode { Inline, Popup, Advanced, DropDown }
    public partial class CalendarFastNavProperties : PropertiesBase {
        public CalendarFastNavProperties() { }
        public CalendarFastNavProperties(IPropertiesOwner owner) : base(owner) { }
        public virtual FastNavigationDisplayMode DisplayMode {
            get { return GetEnumProperty("DisplayMode", GetDefaultDisplayMode()); }
            set { SetEnumProperty("DisplayMode", GetDefaultDisplayMode(), value); }
        }
        protected virtual FastNavigationDisplayMode GetDefaultDisplayMode() { return FastNavigationDisplayMode.Inline; }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool EnablePopupAnimation { get { return GetBoolProperty("EnablePopupAnimation", true); } set { SetBoolProperty("EnablePopupAnimation", true, value); } }
    }
    public class CalendarClientSideEvents : ClientSideEventsBase {
        public CalendarClientSideEvents() { }
        public CalendarClientSideEvents(IPropertiesOwner owner) : base(owner) { }
    }
    /// <summary>The settings of a calendar: its buttons, texts, css and client behaviour.</summary>
    public partial class CalendarProperties : EditPropertiesBase {
        public CalendarProperties() { }
        public CalendarProperties(IPropertiesOwner owner) : base(owner) { }
        public virtual bool ShowClearButton { get { return GetBoolProperty("ShowClearButton", true); } set { SetBoolProperty("ShowClearButton", true, value); } }
        public virtual string ClearButtonText { get { return GetStringProperty("ClearButtonText", string.Empty); } set { SetStringProperty("ClearButtonText", string.Empty, value); } }
        public CalendarClientSideEvents ClientSideEvents { get; } = new CalendarClientSideEvents();
        public string ClientInstanceName { get { return GetStringProperty("ClientInstanceName", string.Empty); } set { SetStringProperty("ClientInstanceName", string.Empty, value); } }
        public bool ConvertEmptyStringToNull { get { return GetBoolProperty("ConvertEmptyStringToNull", true); } set { SetBoolProperty("ConvertEmptyStringToNull", true, value); } }
        public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
        CalendarFastNavProperties fastNavProperties;
        public CalendarFastNavProperties FastNavProperties { get { return fastNavProperties ?? (fastNavProperties = CreateFastNavProperties()); } }
        protected virtual CalendarFastNavProperties CreateFastNavProperties() { return new CalendarFastNavProperties(); }
    }
    /// <summary>A month calendar: Columns x Rows months from the visible date, as a table of days.</summary>
    public partial class ASPxCalendar : ASPxEdit {
        DateTime visibleDate = DateTime.Today;
        protected EventHandler DayCellPreparedEventHanlder;
        public event EventHandler DayCellPrepared { add { DayCellPreparedEventHanlder += value; } remove { DayCellPreparedEventHanlder -= value; } }
        public event EventHandler VisibleMonthChanged;
        public ASPxCalendar() { base.Properties = CreateProperties(); }
        public new CalendarProperties Properties { get { return (CalendarProperties)base.Properties; } }
        protected override EditPropertiesBase CreateProperties() { return new CalendarProperties(this); }
        protected virtual bool AllowClientSideRendering() { return false; }
        /// <summary>
        /// The body is empty in this stub, so no client script files are registered. The real
        /// DevExpress editor registers the scripts its client-side object needs here.
        /// </summary>
        public virtual void RegisterEditorIncludeScripts() { }
        protected internal virtual DateTime GetActualTodayDate() { return DateTime.Today; }
        public int Columns { get; set; } = 1;
        public int Rows { get; set; } = 1;
        public DateTime VisibleDate {
            get { return visibleDate; }
            set { if(visibleDate.Year == value.Year && visibleDate.Month == value.Month) { visibleDate = value; return; } visibleDate = value; if(VisibleMonthChanged != null) VisibleMonthChanged(this, EventArgs.Empty); }
        }
        public DateTime EffectiveVisibleDate { get { return VisibleDate; } set { VisibleDate = value; } }
        public DateTime? SelectedDate { get { return Value as DateTime?; } set { Value = value; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Table; } }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            if(ID != null) writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID);
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxeCalendar");
        }
        /// <summary>One row per month shown: the month's name, then its days (today marked).</summary>
        protected override void RenderContents(HtmlTextWriter writer) {
            DateTime first = new DateTime(VisibleDate.Year, VisibleDate.Month, 1);
            DateTime today = GetActualTodayDate();
            // Each month becomes one table row: a header cell with the month's name, then one
            // plain cell per day. There are no week rows, weekday headings, navigation buttons or
            // selected-day marks. DevExpress's ASPxCalendar lays out a month as a grid of weeks
            // with a header and navigation, so markup produced by this stub does not match the
            // real control's.
            for(int m = 0; m < Columns * Rows; m++) {
                DateTime month = first.AddMonths(m);
                writer.RenderBeginTag(HtmlTextWriterTag.Tr);
                writer.RenderBeginTag(HtmlTextWriterTag.Th);
                writer.WriteEncodedText(month.ToString("MMMM yyyy", System.Globalization.CultureInfo.CurrentCulture));
                writer.RenderEndTag();
                for(DateTime day = month; day.Month == month.Month; day = day.AddDays(1)) {
                    if(day == today) writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxeCalendarToday");
                    writer.RenderBeginTag(HtmlTextWriterTag.Td);
                    writer.Write(day.Day);
                    writer.RenderEndTag();
                }
                writer.RenderEndTag();
            }
        }
    }
    public partial class ASPxDateEdit : ASPxDropDownEditBase {
        public DateTime Date { get { return Value is DateTime ? (DateTime)Value : DateTime.MinValue; } set { Value = value; } }
        public DateEditCalendarProperties CalendarProperties { get { return ((DateEditProperties)Properties).CalendarProperties; } }
    }
}
