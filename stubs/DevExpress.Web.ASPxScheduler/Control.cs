// Stand-in for the web scheduler control, its storage (appointments, resources, labels, statuses), views, forms, reminders state
// and callback commands that fragment 004's classes derive from or call. It keeps its state in memory and renders a plain list.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The web scheduler: a storage of appointments and resources, the views, the selection, the open form and the
    /// callback commands. Renders the active view's interval and the appointments in it as a table.</summary>
    public partial class ASPxScheduler : ASPxSchedulerDataWebControlBase {
        readonly InnerSchedulerControl innerControl;
        readonly SchedulerViewRepository views;
        readonly ASPxSchedulerOptionsForms optionsForms;
        readonly AppointmentBaseCollection selectedAppointments = new AppointmentBaseCollection();
        readonly TimeZoneHelper timeZoneHelper = new TimeZoneHelper();
        Appointment editedAppointment;
        ASPxSchedulerServices services;
        ASPxSchedulerStyles styles;
        ASPxSchedulerImages images;

        public ASPxScheduler() {
            innerControl = CreateInnerControl();
            views = (SchedulerViewRepository)CreateViewRepository();
            innerControl.AddService(typeof(XtraScheduler.Services.IDateTimeNavigationService), new DateTimeNavigationService(this));
            innerControl.AddService(typeof(IAppointmentSelectionService), new AppointmentSelectionService(this));
            innerControl.AddService(typeof(ISelectionService), new SelectionService(this));
            Selection = new ASPxSchedulerSelection();
            optionsForms = CreateOptionsForms();
            OptionsBehavior = new ASPxSchedulerOptionsBehavior();
            OptionsAdaptivity = new ASPxSchedulerOptionsAdaptivity();
            ResourceColorSchemas = new SchedulerColorSchemaCollection();
            ResourceNavigator = new ResourceNavigator(this);
            StateBlock = new ASPxSchedulerStateBlock(this);
            NavigationButtonsBlock = new ASPxSchedulerNavigationButtonsBlock(this);
            views.CreateViews(innerControl);
            ActiveViewType = SchedulerViewType.Day;
            Start = DateTime.Today;
        }
        public InnerSchedulerControl InnerControl { get { return innerControl; } }
        public SchedulerViewRepository Views { get { return views; } }
        public SchedulerViewType ActiveViewType { get; set; }
        public SchedulerViewBase ActiveView { get { return views[ActiveViewType]; } }
        public DateTime Start { get; set; }
        public ASPxSchedulerSelection Selection { get; private set; }
        public virtual ASPxSchedulerOptionsForms OptionsForms { get { return optionsForms; } }
        public ASPxSchedulerOptionsBehavior OptionsBehavior { get; private set; }
        public ASPxSchedulerOptionsAdaptivity OptionsAdaptivity { get; private set; }
        public SchedulerColorSchemaCollection ResourceColorSchemas { get; private set; }
        public ResourceNavigator ResourceNavigator { get; private set; }
        public ASPxSchedulerStateBlock StateBlock { get; private set; }
        public ASPxSchedulerNavigationButtonsBlock NavigationButtonsBlock { get; private set; }
        public ASPxSchedulerChangeAction UserChangeActions { get; set; }
        public override ASPxSchedulerServices Services { get { if(services == null) services = new ASPxSchedulerServices(this); return services; } }
        public ASPxSchedulerStyles Styles { get { if(styles == null) styles = (ASPxSchedulerStyles)CreateStyles(); return styles; } }
        public ASPxSchedulerImages Images { get { if(images == null) images = new ASPxSchedulerImages(this); return images; } }
        public override TimeZoneHelper TimeZoneHelper { get { return timeZoneHelper; } }
        public AppointmentBaseCollection SelectedAppointments { get { return selectedAppointments; } }
        /// <summary>The form shown now (none, an appointment's edit form, the reminders ...).</summary>
        public SchedulerFormType ActiveFormType { get; set; }
        public bool IsFormRecreated { get; set; }
        public string ProtectedIdSeparator { get { return IdSeparator.ToString(); } }
        public WebViewInfoHolder ViewInfo { get { return new WebViewInfoHolder(ActiveView); } }
        public virtual bool EnableClientRender { get; set; }
        protected internal virtual bool IsClientRenderForViewsEnabled() { return EnableClientRender; }

        public object GetService(Type serviceType) { return innerControl.GetService(serviceType); }
        public Appointment GetEditedAppointment() { return editedAppointment; }
        public EditableAppointmentInfo EditableAppointment { get { return new EditableAppointmentInfo(editedAppointment, editedAppointment != null && !Storage.Appointments.Items.Contains(editedAppointment)); } }
        public void SetEditableAppointment(Appointment appointment) { editedAppointment = appointment; appointmentFormController = null; }
        AppointmentFormController appointmentFormController;
        /// <summary>The controller of the appointment being edited (null when none is).</summary>
        public AppointmentFormController AppointmentFormController {
            get {
                if(editedAppointment == null) return null;
                if(appointmentFormController == null) appointmentFormController = new AppointmentFormController(this, editedAppointment);
                return appointmentFormController;
            }
        }
        public void ShowForm(SchedulerFormType formType) { ActiveFormType = formType; IsFormRecreated = true; }
        /// <summary>The template container of the open form: the first child that is one.</summary>
        public SchedulerFormTemplateContainer GetCurrentFormTemplateContainer() {
            foreach(Control child in Controls) {
                SchedulerFormTemplateContainer container = child as SchedulerFormTemplateContainer;
                if(container != null) return container;
            }
            return null;
        }
        public Appointment LookupAppointmentByIdString(string id) {
            return new AppointmentSearchHelper(null, Storage.Appointments.Items).FindAppointmentByClientId(id);
        }
        public Resource LookupResourceByIdString(string id) {
            foreach(Resource resource in Storage.Resources.Items)
                if(Convert.ToString(resource.Id) == id) return resource;
            return null;
        }
        public System.Drawing.Color GetLabelColor(object labelKey) {
            AppointmentLabel label = Storage.Appointments.Labels.GetById(labelKey);
            return label == null ? System.Drawing.Color.Empty : label.Color;
        }
        protected internal virtual bool CanGenerateStyleSheetForEntityStyles() { return true; }
        public void RaiseInitClientAppointment(Appointment appointment, Dictionary<string, object> result) {
            EventHandler<InitClientAppointmentEventArgs> handler = InitClientAppointment;
            if(handler != null) handler(this, new InitClientAppointmentEventArgs(appointment, result));
        }
        public event EventHandler<InitClientAppointmentEventArgs> InitClientAppointment;
        public void RaiseCustomizeElementStyle(AppearanceStyleBase style, WebElementType type, XtraScheduler.Drawing.ITimeCell cell, bool isAlternate) {
            EventHandler<CustomizeElementStyleEventArgs> handler = CustomizeElementStyle;
            if(handler != null) handler(this, new CustomizeElementStyleEventArgs(style, type, cell, isAlternate));
        }
        public event EventHandler<CustomizeElementStyleEventArgs> CustomizeElementStyle;
        public void EnsureProcessToolbarBlocks() { ChildControlsCreated = false; }
        public void ProtectedResetControlHierarchy() { ChildControlsCreated = false; }
        /// <summary>The appointments of the visible interval, as the client reads them (id, subject, start, end).</summary>
        public object GetAppointmentsCallbackResultJson(Hashtable checkSums) {
            TimeInterval interval = ActiveView.GetVisibleInterval(Start);
            List<object> result = new List<object>();
            foreach(Appointment apt in Storage.GetAppointments(interval, false))
                result.Add(new object[] { AppointmentSearchHelper.GetAppointmentClientId(apt), apt.Subject, apt.Start, apt.End });
            return result;
        }
        public object GetRelatedControlsCallbackResultJson() { return new Hashtable(); }

        protected override void SubscribeReminderAlertEvent() { Storage.ReminderAlert += OnReminderAlert; }
        protected override void UnsubscribeReminderAlertEvent() { Storage.ReminderAlert -= OnReminderAlert; }
        protected internal override CallbackCommandInfoBase CreateCommandInfo(string callbackArgument) {
            if(string.IsNullOrEmpty(callbackArgument)) return null;
            int separator = callbackArgument.IndexOf('|');
            return separator < 0 ? new CallbackCommandInfoBase(callbackArgument, string.Empty)
                : new CallbackCommandInfoBase(callbackArgument.Substring(0, separator), callbackArgument.Substring(separator + 1));
        }
        protected internal override ISchedulerCallbackCommandManager CreateCallbackCommandManager() { return new SchedulerCallbackCommandManager(this); }
        protected override string GetClientObjectClassName() { return "ASPxClientScheduler"; }
        /// <summary>A callback ("COMMANDID|parameters") runs the scheduler command of that id; the result is the new state.</summary>
        protected override void RaiseCallbackEvent(string eventArgument) { ExecuteCallback(eventArgument); }
        protected override object GetCallbackResult() {
            // The callback result here holds only three entries: the active view's name, the start
            // date and the open form's type. The DevExpress scheduler instead answers a callback
            // with the re-rendered markup of the parts that changed.
            return new Hashtable { { "activeView", ActiveViewType.ToString() }, { "start", Internal.SchedulerWebUtils.ToJavaScriptDate(Start) }, { "form", ActiveFormType.ToString() } };
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        /// <summary>A caption with the active view and its interval, then one row per appointment in it.</summary>
        protected override void CreateControlHierarchy() {
            // Unlike the DevExpress scheduler, which renders the active view's headers, time cells
            // and appointment blocks, this stub builds only one table. The table has a caption
            // naming the view and its interval. Each appointment in the visible interval gets a
            // row of its time span and its encoded subject, ordered by start.
            TimeInterval interval = ActiveView.GetVisibleInterval(Start);
            Table table = new Table { CssClass = "dxsc-view" };
            table.Caption = ActiveViewType + ": " + interval.Start.ToShortDateString() + " - " + interval.End.AddTicks(-1).ToShortDateString();
            foreach(Appointment apt in Storage.GetAppointments(interval, false).OrderBy(a => a.Start)) {
                TableRow row = new TableRow { CssClass = "dxsc-apt" };
                row.Cells.Add(new TableCell { Text = apt.AllDay ? "all day" : apt.Start.ToShortTimeString() + " - " + apt.End.ToShortTimeString() });
                row.Cells.Add(new TableCell { Text = System.Web.HttpUtility.HtmlEncode(apt.Subject) });
                table.Rows.Add(row);
            }
            Controls.Add(table);
        }
    }
    /// <summary>Moves the scheduler to a date (and view).</summary>
    public class DateTimeNavigationService : XtraScheduler.Services.IDateTimeNavigationService {
        readonly ASPxScheduler owner;
        public DateTimeNavigationService(ASPxScheduler owner) { this.owner = owner; }
        public void GoToDate(DateTime date, SchedulerViewType viewType) { owner.ActiveViewType = viewType; GoToDate(date); }
        public void GoToDate(DateTime date) { owner.Start = date.Date; owner.Selection.Interval = new TimeInterval(date.Date, date.Date.AddDays(1)); }
    }
    public class AppointmentSelectionService : IAppointmentSelectionService {
        readonly ASPxScheduler owner;
        public AppointmentSelectionService(ASPxScheduler owner) { this.owner = owner; }
        public void SelectAppointment(Appointment appointment) { owner.SelectedAppointments.Clear(); if(appointment != null) owner.SelectedAppointments.Add(appointment); }
        public void ClearSelection() { owner.SelectedAppointments.Clear(); }
    }
    public class SelectionService : ISelectionService {
        readonly ASPxScheduler owner;
        public SelectionService(ASPxScheduler owner) { this.owner = owner; }
        public Resource SelectedResource { get { return owner.Selection.Resource; } set { owner.Selection.Resource = value; } }
        public void SetSelection(TimeInterval interval, Resource resource) { owner.Selection.Interval = interval; owner.Selection.Resource = resource; }
    }
    public class InitClientAppointmentEventArgs : EventArgs {
        public InitClientAppointmentEventArgs(Appointment appointment, Dictionary<string, object> properties) { Appointment = appointment; Properties = properties; }
        public Appointment Appointment { get; private set; }
        public Dictionary<string, object> Properties { get; private set; }
    }
    public class CustomizeElementStyleEventArgs : EventArgs {
        public CustomizeElementStyleEventArgs(AppearanceStyleBase style, WebElementType type, XtraScheduler.Drawing.ITimeCell cell, bool isAlternate) { Style = style; ElementType = type; Cell = cell; IsAlternate = isAlternate; }
        public AppearanceStyleBase Style { get; private set; }
        public WebElementType ElementType { get; private set; }
        public XtraScheduler.Drawing.ITimeCell Cell { get; private set; }
        public bool IsAlternate { get; private set; }
    }
    /// <summary>The appointment that the edit form works on, and whether it is new (not yet in the storage).</summary>
    public class EditableAppointmentInfo {
        public EditableAppointmentInfo(Appointment appointment, bool isNewlyCreated) { Appointment = appointment; IsNewlyCreated = isNewlyCreated; }
        public Appointment Appointment { get; private set; }
        public bool IsNewlyCreated { get; private set; }
    }
    /// <summary>The view info of the active view, as the callback commands read it.</summary>
    public class WebViewInfoHolder : Rendering.ISchedulerWebViewInfoBase {
        public WebViewInfoHolder(SchedulerViewBase view) { View = view; }
        public SchedulerViewBase View { get; private set; }
        /// <summary>The view's layout, made by its factory helper (null until Create, or for a view without one).</summary>
        public Rendering.ISchedulerWebViewInfoBase Layout { get; private set; }
        public SchedulerTable CreateTable() { return Layout != null ? Layout.CreateTable() : new SchedulerTable(); }
        public void Create() {
            ViewFactoryHelper helper = View == null ? null : View.CreateFactoryHelper();
            Layout = helper == null ? null : helper.CreateWebViewInfo(View);
        }
        public List<string> CheckSums { get; private set; }
        public void InitCheckSums(List<string> checkSums) { CheckSums = checkSums; }
    }
    /// <summary>The selected interval and resource.</summary>
    public class ASPxSchedulerSelection {
        public ASPxSchedulerSelection() { Interval = new TimeInterval(DateTime.Today, TimeSpan.FromMinutes(30)); Resource = ResourceBase.Empty; }
        public TimeInterval Interval { get; set; }
        public Resource Resource { get; set; }
    }
    /// <summary>The selection as the client reads it.</summary>
    public class ASPxSchedulerStateBlock {
        readonly ASPxScheduler owner;
        public ASPxSchedulerStateBlock(ASPxScheduler owner) { this.owner = owner; }
        public object GetSelectionJson() {
            ASPxSchedulerSelection selection = owner.Selection;
            return new Hashtable { { "start", selection.Interval.Start }, { "end", selection.Interval.End }, { "resource", selection.Resource == null ? null : selection.Resource.Id } };
        }
    }
    /// <summary>Whether the views have appointments before or after the visible interval.</summary>
    public class ASPxSchedulerNavigationButtonsBlock {
        readonly ASPxScheduler owner;
        public ASPxSchedulerNavigationButtonsBlock(ASPxScheduler owner) { this.owner = owner; }
        public object GetCallbackResultJson() {
            TimeInterval interval = owner.ActiveView.GetVisibleInterval(owner.Start);
            bool before = false, after = false;
            foreach(Appointment apt in owner.Storage.Appointments.Items) {
                if(apt.End <= interval.Start) before = true;
                if(apt.Start >= interval.End) after = true;
            }
            return new Hashtable { { "prev", before }, { "next", after } };
        }
    }
    /// <summary>Where the forms show and how the dialogs are laid out.</summary>
    public class ASPxSchedulerOptionsForms {
        ASPxSchedulerDialogLayoutSettings dialogLayoutSettings;
        public ASPxSchedulerOptionsForms() { }
        public ASPxSchedulerOptionsForms(ASPxScheduler scheduler) { Scheduler = scheduler; }
        /// <summary>The scheduler the options belong to (null for options made on their own).</summary>
        protected ASPxScheduler Scheduler { get; private set; }
        public SchedulerFormVisibility AppointmentFormVisibility { get; set; } = SchedulerFormVisibility.PopupWindow;
        public SchedulerFormVisibility GotoDateFormVisibility { get; set; } = SchedulerFormVisibility.PopupWindow;
        public SchedulerFormVisibility RecurrentAppointmentEditFormVisibility { get; set; } = SchedulerFormVisibility.PopupWindow;
        public SchedulerFormVisibility RecurrentAppointmentDeleteFormVisibility { get; set; } = SchedulerFormVisibility.PopupWindow;
        /// <summary>The dialogs' layout settings (made by CreateDialogLayoutSettings on first use).</summary>
        public ASPxSchedulerDialogLayoutSettings DialogLayoutSettings { get { return dialogLayoutSettings ?? (dialogLayoutSettings = CreateDialogLayoutSettings()); } }
        protected virtual ASPxSchedulerDialogLayoutSettings CreateDialogLayoutSettings() { return new ASPxSchedulerDialogLayoutSettings(); }
    }
    public class ASPxSchedulerOptionsBehavior {
        public RemindersFormDefaultAction RemindersFormDefaultAction { get; set; } = RemindersFormDefaultAction.DismissAll;
    }
    /// <summary>The scheduler's services: the render service and the services that its inner control offers.</summary>
    public class ASPxSchedulerServices {
        readonly ASPxScheduler owner;
        Services.Internal.ISchedulerRenderService renderService;
        public ASPxSchedulerServices(ASPxScheduler owner) { this.owner = owner; }
        public Services.Internal.ISchedulerRenderService RenderService {
            get { if(renderService == null) renderService = owner.CreateRenderServiceInternal(); return renderService; }
            set { renderService = value; }
        }
        public object GetService(Type serviceType) { return owner.InnerControl.GetService(serviceType); }
    }
    public partial class ASPxSchedulerStyles : ASPxSchedulerStylesBase {
        public ASPxSchedulerStyles(ASPxScheduler scheduler) : base(scheduler) { ResourceNavigator = new ResourceNavigatorStyles(scheduler); }
        public ResourceNavigatorStyles ResourceNavigator { get; private set; }
    }
    public class ResourceNavigatorStyles : StylesBase {
        public ResourceNavigatorStyles(ISkinOwner owner) : base(owner) { }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("Button", () => new ButtonStyle()));
        }
        public AppearanceStyleBase GetButtonStyle() { return GetStyle("Button"); }
    }
    /// <summary>A named set of images of a control: an image is made on first use, its Url taken from the name.</summary>
    public class ASPxSchedulerImages : ImagesBase {
        public ASPxSchedulerImages(ISkinOwner owner) : base(owner) { Menu = new ImagesBase(owner); ResourceNavigator = new ImagesBase(owner); }
        public ImagesBase Menu { get; private set; }
        public ImagesBase ResourceNavigator { get; private set; }
    }
    /// <summary>The pager of resources shown beside a scheduler: first/previous page/previous/next/next page/last buttons, a combo
    /// box of the resources and the buttons that show fewer or more resources a page; in tokens mode, a resource selector.</summary>
    public class ASPxResourceNavigator : ASPxInternalWebControl {
        /// <summary>The pager's buttons: first, previous page, previous, next, next page, last, decrease and increase the page.</summary>
        public static readonly string[] ButtonIds = { "F", "PP", "P", "N", "NP", "L", "D", "I" };
        readonly Dictionary<string, ASPxButton> buttons = new Dictionary<string, ASPxButton>();
        readonly DisabledStyle disabledStyle = new DisabledStyle();
        WebControl controlsContainer;
        public ASPxResourceNavigator() {
            Properties = new ResourceNavigator(this);
            Styles = new ResourceNavigatorStyles(this);
            Images = new ImagesBase(this);
        }
        public ResourceNavigator Properties { get; private set; }
        public ResourceNavigatorStyles Styles { get; private set; }
        public ImagesBase Images { get; private set; }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        public virtual DisabledStyle DisabledStyle { get { return disabledStyle; } }
        /// <summary>The scheduler whose resources the navigator pages (set by the scheduler's block).</summary>
        public ASPxScheduler SchedulerControl { get; set; }
        public bool ShowResourceColor { get; set; } = true;
        /// <summary>Whether the resource selector shows each resource's colour (a derived navigator may add its own conditions).</summary>
        protected virtual bool AllowSelectorShowResourceColor() { return ShowResourceColor; }
        /// <summary>AllowSelectorShowResourceColor for the navigator's selector (a class of its own).</summary>
        protected internal bool GetAllowSelectorShowResourceColor() { return AllowSelectorShowResourceColor(); }
        protected ASPxComboBox Combo { get; private set; }
        protected ResourceNavigatorMode GetMode() { return Properties.Mode; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected virtual Control ContentContainer { get { return this; } }
        IList<Resource> AllResources { get { return SchedulerControl == null ? new List<Resource>() : SchedulerControl.Storage.GetVisibleResources(true).ToList(); } }
        int ResourcesPerPage { get { return SchedulerControl == null ? 0 : SchedulerControl.ActiveView.ResourcesPerPage; } }
        protected override void ClearControlFields() { buttons.Clear(); controlsContainer = null; Combo = null; }
        protected override void CreateControlHierarchy() {
            CreateOuterControlHierarchy();
            if(GetMode() == ResourceNavigatorMode.Tokens) ContentContainer.Controls.Add(CreateResourceSelector());
            else CreateResourcePager();
        }
        protected virtual void CreateOuterControlHierarchy() { }
        protected virtual void PrepareOuterControlHierarchy() { }
        protected virtual Internal.SchedulerResourceSelectorBase CreateResourceSelector() { return new Internal.SchedulerResourceSelector(this); }
        protected virtual void CreateControlsContainer() {
            controlsContainer = new WebControl(HtmlTextWriterTag.Div);
            ContentContainer.Controls.Add(controlsContainer);
        }
        protected virtual WebControl CreateButtonContainer(string id) { return controlsContainer; }
        protected virtual WebControl CreateComboBoxContainer() { return controlsContainer; }
        protected virtual ASPxButton CreateNavigatorButton(string id) { return new ASPxButton(); }
        protected virtual ASPxComboBox CreateComboBox() { return new ASPxComboBox(); }
        protected virtual ListEditItem CreateResourceItem(Resource res) { return new ListEditItem(res.Caption, res.Id); }
        protected virtual bool CanAddEmptyElementToComboBoxContainer() { return true; }
        /// <summary>The six paging buttons, the combo box of the resources, then the fewer/more buttons.</summary>
        protected virtual void CreateResourcePager() {
            CreateControlsContainer();
            foreach(string id in ButtonIds) {
                if(id == "D") {
                    Combo = CreateComboBox();
                    Combo.ID = "cmb";
                    foreach(Resource res in AllResources) Combo.Items.Add(CreateResourceItem(res));
                    WebControl comboContainer = CreateComboBoxContainer();
                    comboContainer.Controls.Add(Combo);
                    if(CanAddEmptyElementToComboBoxContainer()) comboContainer.Controls.Add(new WebControl(HtmlTextWriterTag.Span));
                }
                ASPxButton button = CreateNavigatorButton(id);
                button.ID = "btn" + id;
                buttons[id] = button;
                CreateButtonContainer(id).Controls.Add(button);
            }
        }
        protected override void PrepareControlHierarchy() {
            PrepareOuterControlHierarchy();
            if(Combo == null) return;
            foreach(KeyValuePair<string, ASPxButton> pair in buttons) {
                PrepareButton(pair.Key, pair.Value);
                PrepareButtonStyles(pair.Key, pair.Value);
            }
            PrepareCombo();
            PrepareComboBoxStyles();
            PrepareControlsContainer();
        }
        /// <summary>A button's text, and whether it can move: back only past the first page, forward only before the last,
        /// fewer only above one resource a page, more only below all of them.</summary>
        protected virtual void PrepareButton(string id, ASPxButton btn) {
            int count = AllResources.Count, perPage = ResourcesPerPage;
            bool paged = perPage > 0 && perPage < count;
            switch(id) {
                // The stub keeps no current page position, so the first, previous page and
                // previous buttons are always disabled, as if the first page were shown. The
                // DevExpress navigator enables them once the user has paged past the first
                // resources.
                case "F": case "PP": case "P": btn.Enabled = false; break;
                case "N": case "NP": case "L": btn.Enabled = paged; break;
                case "D": btn.Enabled = perPage != 1 && count > 1; break;
                case "I": btn.Enabled = paged; break;
            }
            btn.Text = id;
        }
        protected virtual void PrepareButtonStyles(string id, ASPxButton btn) { Styles.GetButtonStyle().AssignToControl(btn); }
        /// <summary>The combo box shows the first resource the scheduler shows.</summary>
        protected virtual void PrepareCombo() {
            ResourceBaseCollection visible = SchedulerControl == null ? new ResourceBaseCollection() : SchedulerControl.ActiveView.VisibleResources;
            Combo.Value = visible.Count == 0 ? null : visible[0].Id;
        }
        protected virtual void PrepareComboBoxStyles() { }
        protected virtual void PrepareControlsContainer() { }
    }

    /// <summary>Keeps appointments and resources, raises the row and object events and answers interval queries.</summary>
    public class ASPxSchedulerStorage : IInternalSchedulerStorageBase {
        readonly ASPxSchedulerDataWebControlBase control;
        int updateCount;
        public ASPxSchedulerStorage() : this(null) { }
        public ASPxSchedulerStorage(ASPxSchedulerDataWebControlBase control) {
            this.control = control;
            Appointments = (ASPxAppointmentStorage)CreateAppointmentStorage();
            Resources = new ASPxResourceStorage(this);
            TimeZoneEngine = new TimeZoneEngine();
            AppointmentDataProvider = new AppointmentDataProvider(this);
        }
        public ASPxSchedulerDataWebControlBase Control { get { return control; } }
        /// <summary>Makes the storage's appointments (a derived storage makes its own kind).</summary>
        protected internal virtual AppointmentStorageBase CreateAppointmentStorage() { return new ASPxAppointmentStorage(this); }
        public ASPxAppointmentStorage Appointments { get; private set; }
        public ASPxResourceStorage Resources { get; private set; }
        public TimeZoneEngine TimeZoneEngine { get; private set; }
        public AppointmentDataProvider AppointmentDataProvider { get; private set; }
        public bool ResourceSharing { get; set; }
        public bool UnboundMode { get { return Appointments.DataSource == null; } }
        public bool EnableTimeZones { get; set; }
        public ReminderEngine RemindersEngine { get; } = new ReminderEngine();
        public bool IsUpdateLocked { get { return updateCount > 0; } }
        public event ASPxSchedulerDataInsertingEventHandler AppointmentRowInserting;
        public event ASPxSchedulerDataInsertedEventHandler AppointmentRowInserted;
        public event ASPxSchedulerDataUpdatingEventHandler AppointmentRowUpdating;
        public event ASPxSchedulerDataUpdatedEventHandler AppointmentRowUpdated;
        public event ASPxSchedulerDataDeletingEventHandler AppointmentRowDeleting;
        public event ASPxSchedulerDataDeletedEventHandler AppointmentRowDeleted;
        public event EventHandler AppointmentCollectionLoaded;
        public event EventHandler AppointmentCollectionCleared;
        public event CancelListChangedEventHandler AppointmentCollectionAutoReloading;
        public event PersistentObjectCancelEventHandler AppointmentInserting;
        public event PersistentObjectsEventHandler AppointmentsInserted;
        public event PersistentObjectCancelEventHandler AppointmentChanging;
        public event PersistentObjectsEventHandler AppointmentsChanged;
        public event PersistentObjectCancelEventHandler AppointmentDeleting;
        public event PersistentObjectsEventHandler AppointmentsDeleted;
        public event PersistentObjectCancelEventHandler FilterAppointment;
        public event EventHandler<ReminderCancelEventArgs> FilterReminderAlert;
        public event EventHandler ResourceCollectionLoaded;
        public event EventHandler ResourceCollectionCleared;
        public event CancelListChangedEventHandler ResourceCollectionAutoReloading;
        public event PersistentObjectCancelEventHandler ResourceInserting;
        public event PersistentObjectsEventHandler ResourcesInserted;
        public event PersistentObjectCancelEventHandler ResourceChanging;
        public event PersistentObjectsEventHandler ResourcesChanged;
        public event PersistentObjectCancelEventHandler ResourceDeleting;
        public event PersistentObjectsEventHandler ResourcesDeleted;
        public event PersistentObjectCancelEventHandler FilterResource;
        public event ReminderEventHandler ReminderAlert;
        public event FetchAppointmentsEventHandler FetchAppointments;
        public event EventHandler AfterFetchAppointments;

        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if(updateCount > 0) updateCount--; }
        public void Dispose() { Appointments.Items.Clear(); Resources.Items.Clear(); }

        /// <summary>A new appointment of that type (not yet in the storage).</summary>
        public Appointment CreateAppointment(AppointmentType type) { return new Appointment(type); }
        /// <summary>Adds an appointment, unless an AppointmentInserting handler cancels; raises AppointmentsInserted.</summary>
        internal bool AddAppointment(Appointment apt) {
            PersistentObjectCancelEventArgs e = new PersistentObjectCancelEventArgs(apt);
            if(AppointmentInserting != null) AppointmentInserting(this, e);
            if(e.Cancel) return false;
            Appointments.Items.Add(apt);
            if(AppointmentsInserted != null) AppointmentsInserted(this, new PersistentObjectsEventArgs(new[] { apt }));
            return true;
        }
        bool IsAppointmentVisible(Appointment apt) {
            if(FilterAppointment == null) return true;
            PersistentObjectCancelEventArgs e = new PersistentObjectCancelEventArgs(apt);
            FilterAppointment(this, e);
            return !e.Cancel;
        }
        /// <summary>The appointments that overlap the interval (an all-day or zero-length one counts on its day), after the filter.</summary>
        public AppointmentBaseCollection GetAppointments(TimeInterval interval, bool useFetch) {
            if(useFetch && FetchAppointments != null) FetchAppointments(this, new FetchAppointmentsEventArgs(interval));
            AppointmentBaseCollection result = new AppointmentBaseCollection();
            // Stored appointments are tested as they are, so a recurring series is not expanded
            // into its occurrences. In the DevExpress storage, an interval query returns each
            // occurrence that falls in the interval.
            foreach(Appointment apt in Appointments.Items) {
                bool overlaps = apt.Start < interval.End && (apt.End > interval.Start || (apt.End == apt.Start && apt.Start >= interval.Start));
                if(overlaps && IsAppointmentVisible(apt)) result.Add(apt);
            }
            if(useFetch && AfterFetchAppointments != null) AfterFetchAppointments(this, EventArgs.Empty);
            return result;
        }
        public AppointmentBaseCollection GetAppointments(TimeInterval interval) { return GetAppointments(interval, true); }
        /// <summary>The resources that no FilterResource handler hides.</summary>
        public ResourceBaseCollection GetFilteredResources(bool visibleOnly) {
            ResourceBaseCollection result = new ResourceBaseCollection();
            foreach(Resource resource in Resources.Items) {
                if(visibleOnly && !resource.Visible) continue;
                PersistentObjectCancelEventArgs e = new PersistentObjectCancelEventArgs(resource);
                if(FilterResource != null) FilterResource(this, e);
                if(!e.Cancel) result.Add(resource);
            }
            return result;
        }
        public ResourceBaseCollection GetVisibleResources(bool filtered) { return filtered ? GetFilteredResources(true) : new ResourceBaseCollection { }.Also(c => c.AddRange(Resources.Items.Where(r => r.Visible))); }
        /// <summary>The days of the interval on which an appointment (of a matching resource) falls.</summary>
        public List<DateTime> GetAppointmentDatesCore(TimeInterval interval, StorageFetchAppointmentDates command, AppointmentResourcesMatchFilter filter) {
            SortedSet<DateTime> days = new SortedSet<DateTime>();
            foreach(Appointment apt in GetAppointments(interval, false)) {
                if(filter != null && !filter.MatchAppointmentResourceIds(apt)) continue;
                for(DateTime day = apt.Start.Date; day < apt.End || day == apt.Start.Date; day = day.AddDays(1))
                    if(day >= interval.Start.Date && day < interval.End) days.Add(day);
            }
            return days.ToList();
        }
        public object GetLastInsertedId() { return control == null ? null : control.GetLastInsertedId(); }
        public void RaiseAppointmentRowInserting(ASPxSchedulerDataInsertingEventArgs e) { if(AppointmentRowInserting != null) AppointmentRowInserting(control, e); }
        public void RaiseAppointmentRowInserted(ASPxSchedulerDataInsertedEventArgs e) { if(AppointmentRowInserted != null) AppointmentRowInserted(control, e); }
        public void RaiseAppointmentRowUpdating(ASPxSchedulerDataUpdatingEventArgs e) { if(AppointmentRowUpdating != null) AppointmentRowUpdating(control, e); }
        public void RaiseAppointmentRowUpdated(ASPxSchedulerDataUpdatedEventArgs e) { if(AppointmentRowUpdated != null) AppointmentRowUpdated(control, e); }
        public void RaiseAppointmentRowDeleting(ASPxSchedulerDataDeletingEventArgs e) { if(AppointmentRowDeleting != null) AppointmentRowDeleting(control, e); }
        public void RaiseAppointmentRowDeleted(ASPxSchedulerDataDeletedEventArgs e) { if(AppointmentRowDeleted != null) AppointmentRowDeleted(control, e); }
        /// <summary>Raises ReminderAlert for the reminders that are due at the given time; returns the notifications.</summary>
        public ReminderAlertNotificationCollection RaiseReminderAlerts(DateTime now) {
            ReminderAlertNotificationCollection notifications = new ReminderAlertNotificationCollection();
            foreach(Appointment apt in Appointments.Items)
                if(apt.HasReminder && apt.Reminder.AlertTime <= now) notifications.Add(new ReminderAlertNotification(apt.Reminder));
            if(notifications.Count > 0 && ReminderAlert != null) ReminderAlert(this, new ReminderEventArgs(notifications));
            return notifications;
        }
        public DataSourceView GetAppointmentData() { return control == null ? null : control.GetAppointmentData(); }
        public Func<Appointment, bool> CreateAppointmentExternalFilterPredicate() { return IsAppointmentVisible; }
        internal void OnAppointmentCollectionLoaded() { if(AppointmentCollectionLoaded != null) AppointmentCollectionLoaded(this, EventArgs.Empty); }
        internal void OnResourceCollectionLoaded() { if(ResourceCollectionLoaded != null) ResourceCollectionLoaded(this, EventArgs.Empty); }
    }
    static class CollectionExtensions {
        public static T Also<T>(this T value, Action<T> action) { action(value); return value; }
    }
    /// <summary>The appointments of a storage, their field mappings, labels and statuses, and the data source they are read from.</summary>
    public class ASPxAppointmentStorage : AppointmentStorageBase, ISchedulerMappingFieldChecker, IEnumerable<Appointment> {
        public IEnumerator<Appointment> GetEnumerator() { return Items.Cast<Appointment>().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public bool Contains(string field) { return Mappings.GetMappedFields().Contains(field); }
        readonly ASPxSchedulerStorage storage;
        object dataSource;
        public ASPxAppointmentStorage(ASPxSchedulerStorage storage) {
            this.storage = storage;
            Items = new AppointmentCollection();
            Mappings = new ASPxAppointmentMappingInfo();
        }
        AppointmentLabelCollection labels;
        AppointmentStatusCollection statuses;
        protected internal ASPxSchedulerStorage Storage { get { return storage; } }
        public AppointmentCollection Items { get; private set; }
        public ASPxAppointmentMappingInfo Mappings { get; private set; }
        public ASPxAppointmentCustomFieldMappingCollection CustomFieldMappings { get; } = new ASPxAppointmentCustomFieldMappingCollection();
        public MappingCollection ActualMappings { get { return Mappings.ToMappingCollection(); } }
        /// <summary>The labels, made by CreateAppointmentLabelCollection and filled with the defaults on first use.</summary>
        public AppointmentLabelCollection Labels {
            get {
                if(labels == null) { labels = (AppointmentLabelCollection)CreateAppointmentLabelCollection(); labels.LoadDefaults(); }
                return labels;
            }
        }
        /// <summary>The statuses, made by CreateAppointmentStatusCollection and filled with the defaults on first use.</summary>
        public AppointmentStatusCollection Statuses {
            get {
                if(statuses == null) { statuses = (AppointmentStatusCollection)CreateAppointmentStatusCollection(); statuses.LoadDefaults(); }
                return statuses;
            }
        }
        protected virtual IAppointmentLabelStorage CreateAppointmentLabelCollection() { return new AppointmentLabelCollection(); }
        protected virtual IAppointmentStatusStorage CreateAppointmentStatusCollection() { return new AppointmentStatusCollection(); }
        public bool AutoRetrieveId { get; set; }
        public bool CommitIdToDataSource { get; set; } = true;
        public override int Count { get { return Items.Count; } }
        public void Add(Appointment apt) { storage.AddAppointment(apt); }
        /// <summary>Setting a data source loads its rows as appointments through the mappings.</summary>
        public object DataSource {
            get { return dataSource; }
            set {
                dataSource = value;
                Items.Clear();
                IEnumerable rows = value as IEnumerable;
                if(rows == null) return;
                foreach(object row in rows) {
                    Appointment apt = Mappings.CreateAppointment(row);
                    if(apt != null) Items.Add(apt);
                }
                storage.OnAppointmentCollectionLoaded();
            }
        }
        public bool HasFields() { return !string.IsNullOrEmpty(Mappings.Start) && !string.IsNullOrEmpty(Mappings.End); }
    }
    /// <summary>The resources of a storage and the data source they are read from.</summary>
    public class ASPxResourceStorage : ISchedulerMappingFieldChecker, IEnumerable<Resource> {
        public IEnumerator<Resource> GetEnumerator() { return Items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public bool Contains(string field) { return field == Mappings.Id || field == Mappings.Caption || field == Mappings.Color || field == Mappings.Image || field == Mappings.ParentId; }
        readonly ASPxSchedulerStorage storage;
        object dataSource;
        public ASPxResourceStorage(ASPxSchedulerStorage storage) {
            this.storage = storage;
            Items = new ResourceBaseCollection();
            Mappings = new ASPxResourceMappingInfo();
        }
        public ResourceBaseCollection Items { get; private set; }
        public ASPxResourceMappingInfo Mappings { get; private set; }
        public int Count { get { return Items.Count; } }
        public void Add(Resource resource) { Items.Add(resource); }
        public object DataSource {
            get { return dataSource; }
            set {
                dataSource = value;
                Items.Clear();
                IEnumerable rows = value as IEnumerable;
                if(rows == null) return;
                foreach(object row in rows) {
                    // Only the Id and Caption mappings are read from each row, so the Color, Image
                    // and ParentId mappings stay unused here. The DevExpress resource storage
                    // fills every mapped field of a resource.
                    Resource resource = new Resource { Id = MappingValue.Read(row, Mappings.Id), Caption = Convert.ToString(MappingValue.Read(row, Mappings.Caption)) };
                    Items.Add(resource);
                }
                storage.OnResourceCollectionLoaded();
            }
        }
        public bool HasFields() { return !string.IsNullOrEmpty(Mappings.Id); }
    }
    /// <summary>Reads a mapped field of a data row (a DataRowView, a dictionary or any object's property).</summary>
    public static class MappingValue {
        public static object Read(object row, string field) {
            if(row == null || string.IsNullOrEmpty(field)) return null;
            System.ComponentModel.PropertyDescriptor property = System.ComponentModel.TypeDescriptor.GetProperties(row)[field];
            if(property != null) return property.GetValue(row);
            IDictionary dictionary = row as IDictionary;
            return dictionary != null && dictionary.Contains(field) ? dictionary[field] : null;
        }
    }

    /// <summary>A scheduler that only holds a storage, for a date navigator or other control that shows its data.</summary>
    public class ASPxSchedulerStorageControl : ASPxSchedulerDataWebControlBase {
        readonly TimeZoneHelper timeZoneHelper = new TimeZoneHelper();
        public override TimeZoneHelper TimeZoneHelper { get { return timeZoneHelper; } }
        public WorkDaysCollection WorkDays { get; } = new WorkDaysCollection();
        protected override void SubscribeReminderAlertEvent() { Storage.ReminderAlert += OnReminderAlert; }
        protected override void UnsubscribeReminderAlertEvent() { Storage.ReminderAlert -= OnReminderAlert; }
        protected internal override CallbackCommandInfoBase CreateCommandInfo(string callbackArgument) { return string.IsNullOrEmpty(callbackArgument) ? null : new CallbackCommandInfoBase(callbackArgument, string.Empty); }
        protected internal override ISchedulerCallbackCommandManager CreateCallbackCommandManager() { return new SchedulerStorageCommandManager(this); }
    }

    /// <summary>The repository of the views, indexed by view type.</summary>
    public class SchedulerViewTypedRepositoryBase<T> : SchedulerViewRepositoryBase where T : SchedulerViewBase {
        readonly List<T> views = new List<T>();
        public void RegisterView(T view) { views.RemoveAll(v => v.Type == view.Type); views.Add(view); }
        public int Count { get { return views.Count; } }
        public T this[int index] { get { return views[index]; } }
        public T this[SchedulerViewType type] { get { return views.FirstOrDefault(v => v.Type == type); } }
    }
    public class DayView : SchedulerViewBase {
        public DayView(ASPxScheduler control) : base(control) { }
        public override SchedulerViewType Type { get { return SchedulerViewType.Day; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.DayViewFactoryHelper(); }
        protected internal override SchedulerTemplates CreateTemplates() { return new DayViewTemplates(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new DayViewStyles(Control); }
        public new DayViewStyles Styles { get { return (DayViewStyles)InnerStyles; } }
        public DayViewStyles DayViewStyles { get { return Styles; } }
        public AppointmentDisplayOptions AppointmentDisplayOptions { get { return AppointmentDisplayOptionsInternal; } }
        public int DayCount { get; set; } = 1;
        public override TimeInterval GetVisibleInterval(DateTime start) { return new TimeInterval(start.Date, start.Date.AddDays(DayCount)); }
        public void Assign(DayView dayView) { base.Assign(dayView); DayCount = dayView.DayCount; }
    }
    public class WorkWeekView : DayView {
        public WorkWeekView(ASPxScheduler control) : base(control) { DayCount = 5; }
        public override SchedulerViewType Type { get { return SchedulerViewType.WorkWeek; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.WorkWeekViewFactoryHelper(); }
        protected internal override SchedulerTemplates CreateTemplates() { return new WorkWeekViewTemplates(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new WorkWeekViewStyles(Control); }
        public new WorkWeekViewStyles Styles { get { return (WorkWeekViewStyles)InnerStyles; } }
        public WorkWeekViewStyles WorkWeekViewStyles { get { return Styles; } }
        public override TimeInterval GetVisibleInterval(DateTime start) {
            // The week always starts on the Monday on or before the start date and runs DayCount
            // days (five by default). The DevExpress work-week view instead takes its days from
            // the scheduler's work days and first day of the week. Example: a start on Thursday
            // gives ((4 + 6) % 7) = 3 days back, so Monday to the following Saturday, exclusive.
            DateTime monday = start.Date.AddDays(-(((int)start.DayOfWeek + 6) % 7));
            return new TimeInterval(monday, monday.AddDays(DayCount));
        }
        public void Assign(WorkWeekView view) { base.Assign(view); }
    }
    public class FullWeekView : WorkWeekView {
        public FullWeekView(ASPxScheduler control) : base(control) { DayCount = 7; }
        public override SchedulerViewType Type { get { return SchedulerViewType.FullWeek; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.FullWeekViewFactoryHelper(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new FullWeekViewStyles(Control); }
        public new FullWeekViewStyles Styles { get { return (FullWeekViewStyles)InnerStyles; } }
        public FullWeekViewStyles FullWeekViewStyles { get { return Styles; } }
        public void Assign(FullWeekView view) { base.Assign(view); }
    }
    public class WeekView : SchedulerViewBase {
        public WeekView(ASPxScheduler control) : base(control) { }
        public override SchedulerViewType Type { get { return SchedulerViewType.Week; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.WeekViewFactoryHelper(); }
        protected internal override SchedulerTemplates CreateTemplates() { return new WeekViewTemplates(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new WeekViewStyles(Control); }
        public new WeekViewStyles Styles { get { return (WeekViewStyles)InnerStyles; } }
        public WeekViewStyles WeekViewStyles { get { return Styles; } }
        public override TimeInterval GetVisibleInterval(DateTime start) {
            DateTime first = start.Date.AddDays(-(((int)start.DayOfWeek - (int)FirstDayOfWeek + 7) % 7));
            return new TimeInterval(first, first.AddDays(7));
        }
        /// <summary>The day a week row starts on: the scheduler's first day of the week.</summary>
        protected DayOfWeek FirstDayOfWeek { get { return Control == null ? DayOfWeek.Sunday : Control.FirstDayOfWeek; } }
        public void Assign(WeekView view) { base.Assign(view); }
    }
    public class MonthView : WeekView {
        public MonthView(ASPxScheduler control) : base(control) { }
        public override SchedulerViewType Type { get { return SchedulerViewType.Month; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.MonthViewFactoryHelper(); }
        protected internal override SchedulerTemplates CreateTemplates() { return new MonthViewTemplates(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new MonthViewStyles(Control); }
        public new MonthViewStyles Styles { get { return (MonthViewStyles)InnerStyles; } }
        public MonthViewStyles MonthViewStyles { get { return Styles; } }
        public int WeekCount { get; set; } = 5;
        public override TimeInterval GetVisibleInterval(DateTime start) {
            DateTime first = new DateTime(start.Year, start.Month, 1);
            first = first.AddDays(-(((int)first.DayOfWeek - (int)FirstDayOfWeek + 7) % 7));
            return new TimeInterval(first, first.AddDays(7 * WeekCount));
        }
        public void Assign(MonthView view) { base.Assign(view); WeekCount = view.WeekCount; }
    }
    public class TimelineView : SchedulerViewBase {
        public TimelineView(ASPxScheduler control) : base(control) { }
        public override SchedulerViewType Type { get { return SchedulerViewType.Timeline; } }
        protected internal override Internal.ViewFactoryHelper CreateFactoryHelper() { return new Internal.TimelineViewFactoryHelper(); }
        protected internal override SchedulerTemplates CreateTemplates() { return new TimelineViewTemplates(); }
        protected internal override ASPxSchedulerStylesBase CreateStyles() { return new TimelineViewStyles(Control); }
        public new TimelineViewStyles Styles { get { return (TimelineViewStyles)InnerStyles; } }
        public TimelineViewStyles TimelineViewStyles { get { return Styles; } }
        public int IntervalCount { get; set; } = 10;
        public override TimeInterval GetVisibleInterval(DateTime start) { return new TimeInterval(start.Date, start.Date.AddDays(IntervalCount)); }
        public void Assign(TimelineView view) { base.Assign(view); IntervalCount = view.IntervalCount; }
    }
    public class SchedulerViewBaseCore { }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The scheduler's forms (053 names the recurrent-appointment and reminder forms Recurring*/Reminders: the same forms).</summary>
    public enum SchedulerFormType { None, Appointment, AppointmentInplace, GotoDate, RecurrentAppointmentEdit, RecurrentAppointmentDelete, Reminder, Custom,
        RecurringAppointmentEdit = RecurrentAppointmentEdit, RecurringAppointmentDelete = RecurrentAppointmentDelete, Reminders = Reminder }
    /// <summary>The reminders of a storage that came due (shown in the reminders form) and those the client chose to ignore.</summary>
    public class ReminderState {
        readonly ASPxSchedulerStorage storage;
        readonly ReminderCollection active = new ReminderCollection();
        readonly ReminderCollection ignored = new ReminderCollection();
        readonly ReminderCollection expired = new ReminderCollection();
        public ReminderState(ASPxSchedulerStorage storage) { this.storage = storage; }
        public Func<DateTime> Now { get; set; } = () => DateTime.Now;
        public ReminderCollection GetExpiredReminders() { return expired; }
        /// <summary>The active reminders whose alert time has come.</summary>
        public void LoadExpiredReminders() {
            expired.Clear();
            DateTime now = Now();
            expired.AddRange(active.Where(r => r.AlertTime <= now));
        }
        public bool ExpiredRemindersExist() { return expired.Count > 0; }
        public bool FutureRemindersExist() { DateTime now = Now(); return active.Any(r => r.AlertTime > now); }
        public DateTime GetNearestFutureReminderTime() { DateTime now = Now(); return active.Where(r => r.AlertTime > now).Select(r => r.AlertTime).DefaultIfEmpty(DateTime.MaxValue).Min(); }
        public void RemoveReminder(Reminder reminder) { active.Remove(reminder); expired.Remove(reminder); }
        public Reminder FindByClientId(string clientId) { return active.FirstOrDefault(r => new ReminderClientId(r).ToString() == clientId); }
        public void Reset() { active.Clear(); ignored.Clear(); expired.Clear(); }
        public void AddIgnoredReminder(Reminder reminder) { ignored.Add(reminder); }
        public void AddReminder(Reminder reminder) { active.Add(reminder); }
        /// <summary>For each ignored reminder's client id: true.</summary>
        public Hashtable ClientReminderIgnoredStatusHash {
            get {
                Hashtable result = new Hashtable();
                foreach(Reminder reminder in ignored) result[new ReminderClientId(reminder).ToString()] = true;
                return result;
            }
        }
    }
    /// <summary>A callback command of the scheduler: parse the parameters, check, run, then finish (reset the control's tree).</summary>
    public class SchedulerCallbackCommand : ISchedulerCallbackCommand {
        public SchedulerCallbackCommand(ASPxScheduler control) { Control = control; }
        public ASPxScheduler Control { get; private set; }
        public virtual string Id { get { return GetType().Name; } }
        public virtual bool RequiresControlHierarchy { get { return false; } }
        protected internal virtual void ParseParameters(string parameters) { }
        protected internal virtual bool CanContinueExecute() { return true; }
        protected internal virtual void ExecuteCore() { }
        protected internal virtual void FinalizeExecute() { if(Control != null) Control.ProtectedResetControlHierarchy(); }
        public virtual void Execute() {
            if(!CanContinueExecute()) return;
            ExecuteCore();
            FinalizeExecute();
        }
        public void Execute(string parameters) {
            ParseParameters(parameters);
            Execute();
        }
    }
    /// <summary>Moves a reminder's alert later by a time span (from now, in the storage's time).</summary>
    public static class ReminderProcessor {
        public static void Snooze(Reminder reminder, TimeSpan span, TimeZoneEngine engine, DateTime now) {
            reminder.TimeBeforeStart = reminder.Appointment.Start - (now + span);
        }
    }
}

namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
    /// <summary>Snoozes every expired reminder of the reminders form by five minutes.</summary>
    public class ReminderSnoozeAllDialogCommand : ReminderDialogCommandBase {
        public ReminderSnoozeAllDialogCommand(ASPxScheduler control) : base(control) { }
        public override string Id { get { return "SNZALLREMINDERS"; } }
        public TimeSpan SnoozeSpan { get; set; } = TimeSpan.FromMinutes(5);
        protected internal override void ParseParameters(string parameters) { Reminders.AddRange(ReminderState.GetExpiredReminders()); }
        protected internal override void ProcessReminderCore(Reminder reminder) { ReminderProcessor.Snooze(reminder, SnoozeSpan, Control.Storage.TimeZoneEngine, DateTime.Now); }
    }
}

namespace DevExpress.XtraScheduler.Native {
    using DevExpress.Web.ASPxScheduler;
    /// <summary>The scheduler behind the web control: its services, time zone and view options.</summary>
    public class InnerSchedulerControl {
        readonly Dictionary<Type, object> services = new Dictionary<Type, object>();
        public InnerSchedulerControl(ASPxScheduler owner) {
            Owner = owner;
            ServiceManager = new DevExpress.Services.Internal.ServiceManager();
            TimeZoneHelper = owner.TimeZoneHelper;
        }
        public ASPxScheduler Owner { get; private set; }
        public DevExpress.Services.Internal.ServiceManager ServiceManager { get; private set; }
        public TimeZoneHelper TimeZoneHelper { get; private set; }
        public SchedulerOptionsViewCore OptionsView { get; } = new SchedulerOptionsViewCore();
        public SchedulerOptionsCustomization OptionsCustomization { get; } = new SchedulerOptionsCustomization();
        public void AddService(Type serviceType, object service) { services[serviceType] = service; }
        public object GetService(Type serviceType) {
            object service;
            return services.TryGetValue(serviceType, out service) ? service : ServiceManager.GetService(serviceType);
        }
        public event EventHandler<RemindersFormDefaultActionEventArgs> RemindersFormDefaultAction;
        public void RaiseRemindersFormDefaultAction(RemindersFormDefaultActionEventArgs e) { if(RemindersFormDefaultAction != null) RemindersFormDefaultAction(Owner, e); }
    }
    public class SchedulerOptionsViewCore {
        public bool ShowOnlyResourceAppointments { get; set; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>Lets the resource selector ask its navigator's (protected) AllowSelectorShowResourceColor through the navigator's wrapper.</summary>
    static class ResourceNavigatorSelectorExtensions {
        public static bool AllowSelectorShowResourceColor(this ASPxResourceNavigator navigator) { return navigator.GetAllowSelectorShowResourceColor(); }
    }
}
