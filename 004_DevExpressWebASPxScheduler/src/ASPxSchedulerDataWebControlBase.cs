/*
 * Binds a scheduler's two data sources, resources and appointments, through data helpers
 * registered under fixed names, and pushes the selected rows into a shared ASPxSchedulerStorage.
 * That storage is created on first access, and every appointment and resource event of the control
 * forwards to it. StorageDataBind runs both selects inside the storage's update block and the
 * data-bound lock, so OnDataBound is recorded rather than raised, and one OnDataBinding call is
 * skipped. Reminder alerts fill a ReminderState, whose nearest future time becomes a client delay
 * in milliseconds. Client callbacks are parsed into command info by a derived class, then either
 * raise CustomCallback or run a command resolved by the callback command manager.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Design;
using System.Linq;
using System.Web.UI;
using System.Web.UI.Design.WebControls;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Serializing.Helpers;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Localization.Internal;
using DevExpress.Web.ASPxScheduler.Native;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.ASPxScheduler.Services;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Internal;
using DevExpress.XtraScheduler.Localization.Internal;

namespace DevExpress.Web.ASPxScheduler {
	#region ASPxSchedulerDataWebControlBase
	/// <summary>
	/// Abstract base: derived classes supply TimeZoneHelper, callback argument parsing, the
	/// callback command manager and the reminder alert subscribe and unsubscribe hooks.
	/// </summary>
	[ToolboxItem(false)]
	public abstract class ASPxSchedulerDataWebControlBase : ASPxDataWebControl, ITimeZoneHost {
		#region Constants
		/// <summary>
		/// Registration keys for the two data helpers; RegisterDataHelpers, CreateDataHelper,
		/// PerformDataBinding and the helper lookup properties all compare against these exact
		/// strings, so they must change together.
		/// </summary>
		protected internal const string AppointmentsDataHelperName = "Appointments";
		protected internal const string ResourcesDataHelperName = "Resources";		
		protected internal const string ExtractedCssStylesheetFragmentResourceName = "SchedulerControl";
		/// <summary>
		/// One static key object shared by all instances, used to store and look up CustomCallback
		/// handlers in the control's Events list.
		/// </summary>
		static readonly object onCustomCallback = new object();
		#endregion
		#region Fields
		/// <summary>
		/// While an update is open (see StorageDataBind), OnDataBound only records on this locker
		/// that the event happened instead of raising it.
		/// </summary>
		SchedulerDataBoundLocker dataBoundLocker;
		/// <summary>
		/// Built in the constructor through the abstract factory and set to null again by
		/// DisposeStorage.
		/// </summary>
		ISchedulerCallbackCommandManager callbackCommandManager = null;
        #region Fields
        /// <summary>
        /// Backing field for the lazily created Storage; DisposeStorage disposes it and sets it
        /// back to null.
        /// </summary>
        ASPxSchedulerStorage storage;
        /// <summary>
        /// Lazily built by the ReminderState property on top of Storage.
        /// </summary>
        ReminderState reminderState;
        MasterControlDefaultImplementation masterControlDefaultImplementation;
        #endregion
        #endregion
        #region Properties
        /// <summary>
        /// One-shot flag: StorageDataBind sets it right before the appointment select, and
        /// OnDataBinding clears it after every call, whether or not it skipped the base.
        /// </summary>
        protected bool PreventDataBinding { get; set; }
		protected internal bool PreventFetchAppointments { get; set; }
		protected internal bool NeedToRebindAfterInsert { get { return Storage.AppointmentDataProvider.NeedToRebindAfterInsert; } }
		/// <summary>
		/// Found by name with an "as" cast, so it is null when no helper is registered under that
		/// name or the registered one has another type; GetLastInsertedId checks for that.
		/// </summary>
		protected internal AppointmentsDataHelper AppointmentDataHelper { get { return DataContainer[AppointmentsDataHelperName] as AppointmentsDataHelper; } }
		protected internal DataHelper ResourcesDataHelper { get { return DataContainer[ResourcesDataHelperName] as DataHelper; } }
		#endregion
		#region Events
		#region AppointmentRowInserting
		/// <summary>
		/// This and every event below, up to CustomCallback, only forwards add and remove to the
		/// same-named Storage event, so touching one creates the storage if needed, and a storage
		/// built again after DisposeStorage starts without those handlers.
		/// </summary>
		[Category("Scheduler"),
		Description("Fires before appointment data is posted to the data source for insertion.")]
		public event ASPxSchedulerDataInsertingEventHandler AppointmentRowInserting {
			add { Storage.AppointmentRowInserting += value; }
			remove { Storage.AppointmentRowInserting -= value; }
		}
		#endregion
		#region AppointmentRowInserted
		[Category("Scheduler"),
		Description("Fires after a new record containing appointment information is inserted into the data source.")]
		public event ASPxSchedulerDataInsertedEventHandler AppointmentRowInserted {
			add { Storage.AppointmentRowInserted += value; }
			remove { Storage.AppointmentRowInserted -= value; }
		}
		#endregion
		#region AppointmentRowUpdating
		[Category("Scheduler"),
		Description("Fires before the appointment data is posted to the data source to update the record.")]
		public event ASPxSchedulerDataUpdatingEventHandler AppointmentRowUpdating {
			add { Storage.AppointmentRowUpdating += value; }
			remove { Storage.AppointmentRowUpdating -= value; }
		}
		#endregion
		#region AppointmentRowUpdated
		[Category("Scheduler"),
		Description("Fires after an appointment's data record is updated.")]
		public event ASPxSchedulerDataUpdatedEventHandler AppointmentRowUpdated {
			add { Storage.AppointmentRowUpdated += value; }
			remove { Storage.AppointmentRowUpdated -= value; }
		}
		#endregion
		#region AppointmentRowDeleting
		[Category("Scheduler"),
		Description("Fires before an appointment data row is deleted from the data source.")]
		public event ASPxSchedulerDataDeletingEventHandler AppointmentRowDeleting {
			add { Storage.AppointmentRowDeleting += value; }
			remove { Storage.AppointmentRowDeleting -= value; }
		}
		#endregion
		#region AppointmentRowDeleted
		[Category("Scheduler"),
		Description("Fires after an appointment's data row is deleted from the data source.")]
		public event ASPxSchedulerDataDeletedEventHandler AppointmentRowDeleted {
			add { Storage.AppointmentRowDeleted += value; }
			remove { Storage.AppointmentRowDeleted -= value; }
		}
		#endregion
		#region CollectionLoaded
		[Description("Fires after appointments have been loaded into the AppointmentBaseCollection collection.")]
		public event EventHandler AppointmentCollectionLoaded { add { Storage.AppointmentCollectionLoaded += value; } remove { Storage.AppointmentCollectionLoaded -= value; } }
		#endregion
		#region CollectionCleared
		[Description("Fires after the appointment collection has been cleared.")]
		public event EventHandler AppointmentCollectionCleared { add { Storage.AppointmentCollectionCleared += value; } remove { Storage.AppointmentCollectionCleared -= value; } }
		#endregion
		#region AppointmentCollectionAutoReloading
		[Description("Occurs when the data source which contains appointment records is modified and appointments are set to be automatically reloaded.")]
		public event CancelListChangedEventHandler AppointmentCollectionAutoReloading {
			add { Storage.AppointmentCollectionAutoReloading += value; }
			remove { Storage.AppointmentCollectionAutoReloading -= value; }
		}
		#endregion
		#region Inserting
		[Description("Occurs before an appointment is added to the AppointmentBaseCollection  collection and allows you to cancel the operation.")]
		public event PersistentObjectCancelEventHandler AppointmentInserting { add { Storage.AppointmentInserting += value; } remove { Storage.AppointmentInserting -= value; } }
		#endregion
		#region Inserted
		[Description("Fires after one or several appointments have been added to the collection.")]
		public event PersistentObjectsEventHandler AppointmentsInserted { add { Storage.AppointmentsInserted += value; } remove { Storage.AppointmentsInserted -= value; } }
		#endregion
		#region Changing
		[Description("Fires when an appointment's property is about to be changed.")]
		public event PersistentObjectCancelEventHandler AppointmentChanging { add { Storage.AppointmentChanging += value; } remove { Storage.AppointmentChanging -= value; } }
		#endregion
		#region Changed
		[Description("Fires when the appointments' properties have been changed.")]
		public event PersistentObjectsEventHandler AppointmentsChanged { add { Storage.AppointmentsChanged += value; } remove { Storage.AppointmentsChanged -= value; } }
		#endregion
		#region Deleting
		[Description("Occurs before an appointment is deleted and allows you to cancel the action.")]
		public event PersistentObjectCancelEventHandler AppointmentDeleting { add { Storage.AppointmentDeleting += value; } remove { Storage.AppointmentDeleting -= value; } }
		#endregion
		#region Deleted
		[Description("Fires after deletion of one or several appointments.")]
		public event PersistentObjectsEventHandler AppointmentsDeleted { add { Storage.AppointmentsDeleted += value; } remove { Storage.AppointmentsDeleted -= value; } }
		#endregion
		#region FilterAppointment
		[Description("Enables specific appointments to be hidden in the scheduler.")]
		public event PersistentObjectCancelEventHandler FilterAppointment { add { Storage.FilterAppointment += value; } remove { Storage.FilterAppointment -= value; } }
		#endregion
		#region FilterReminderAlert
		[Description("Enables you to fire alerts only for specific reminders.")]
		public event EventHandler<ReminderCancelEventArgs> FilterReminderAlert { add { Storage.FilterReminderAlert += value; } remove { Storage.FilterReminderAlert -= value; } }
		#endregion
		#region ResourceCollectionLoaded
		[Description("Fires after resources have been loaded into the ResourceBaseCollection collection.")]
		public event EventHandler ResourceCollectionLoaded { add { Storage.ResourceCollectionLoaded += value; } remove { Storage.ResourceCollectionLoaded -= value; } }
		#endregion
		#region ResourceCollectionCleared
		[Description("Fires after the resources collection has been cleared.")]
		public event EventHandler ResourceCollectionCleared { add { Storage.ResourceCollectionCleared += value; } remove { Storage.ResourceCollectionCleared -= value; } }
		#endregion
		#region ResourceCollectionAutoReloading
		[Description("Occurs when the data source which contains resources is modified, and the automatic reloading of resources is enabled.")]
		public event CancelListChangedEventHandler ResourceCollectionAutoReloading {
			add { Storage.ResourceCollectionAutoReloading += value; }
			remove { Storage.ResourceCollectionAutoReloading -= value; }
		}
		#endregion
		#region Inserting
		[Description("Allows you to cancel the addition of a resource.")]
		public event PersistentObjectCancelEventHandler ResourceInserting { add { Storage.ResourceInserting += value; } remove { Storage.ResourceInserting -= value; } }
		#endregion
		#region ResourcesInserted
		[Description("Occurs when new resources are inserted into the ResourceBaseCollection collection.")]
		public event PersistentObjectsEventHandler ResourcesInserted { add { Storage.ResourcesInserted += value; } remove { Storage.ResourcesInserted -= value; } }
		#endregion
		#region Changing
		[Description("Fires when a resource's property is about to be changed.")]
		public event PersistentObjectCancelEventHandler ResourceChanging { add { Storage.ResourceChanging += value; } remove { Storage.ResourceChanging -= value; } }
		#endregion
		#region ResourcesChanged
		[Description("Fires when the resources' properties are changed.")]
		public event PersistentObjectsEventHandler ResourcesChanged { add { Storage.ResourcesChanged += value; } remove { Storage.ResourcesChanged -= value; } }
		#endregion
		#region Deleting
		[Description("Allows the deletion of a resource to be cancelled.")]
		public event PersistentObjectCancelEventHandler ResourceDeleting { add { Storage.ResourceDeleting += value; } remove { Storage.ResourceDeleting -= value; } }
		#endregion
		#region ResourcesDeleted
		[Description("Occurs when a scheduler's resource is deleted from the collection.")]
		public event PersistentObjectsEventHandler ResourcesDeleted { add { Storage.ResourcesDeleted += value; } remove { Storage.ResourcesDeleted -= value; } }
		#endregion
		#region FilterResource
		[Description("Hides specific resources in the scheduler.")]
		public event PersistentObjectCancelEventHandler FilterResource { add { Storage.FilterResource += value; } remove { Storage.FilterResource -= value; } }
		#endregion
		#region ReminderAlert
		[Description("Occurs when a reminder is invoked.")]
		public event ReminderEventHandler ReminderAlert { add { Storage.ReminderAlert += value; } remove { Storage.ReminderAlert -= value; } }
		#endregion
		#region FetchAppointments
		[Description("Occurs before the scheduler starts retrieving the appointments for the specified time interval.")]
		public event FetchAppointmentsEventHandler FetchAppointments { add { Storage.FetchAppointments += value; } remove { Storage.FetchAppointments -= value; } }
		#endregion
		/// <summary>
		/// Unlike the storage events, these handlers live in the control's own Events list under
		/// onCustomCallback, so disposing the storage leaves them in place.
		/// </summary>
		[Category("Action"), Description("Fires when a round trip to the server has been initiated by a call to the client PerformCallback method.")]
		public event CallbackEventHandlerBase CustomCallback {
			add { Events.AddHandler(onCustomCallback, value); }
			remove { Events.RemoveHandler(onCustomCallback, value); }
		}		  
		#endregion		
		/// <summary>
		/// Order matters: the locker and command manager exist before SubscribeStorageEvents, whose
		/// Storage access creates the storage through the virtual CreateStorage. Overrides of the
		/// virtual factories called here run before the body of any derived constructor.
		/// </summary>
		public ASPxSchedulerDataWebControlBase() {
			LicenseUtils.ValidateLicense(typeof(ASPxSchedulerDataWebControlBase));
			this.dataBoundLocker = new SchedulerDataBoundLocker(this);
			this.masterControlDefaultImplementation = CreateMasterControlDefaultImplementation();
			this.callbackCommandManager = CreateCallbackCommandManager();
            SubscribeStorageEvents();
			
		}
        #region DataMember
        /// <summary>
        /// This and the next two members replace the base single-source binding members with hidden
        /// auto-properties that never reach the base; data comes from the appointment and resource
        /// members instead.
        /// </summary>
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        Browsable(false), EditorBrowsable(EditorBrowsableState.Never)
        ]
        public override string DataMember { get; set; }
        #endregion
        #region DataSource
        [
        Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
        ]
        public override object DataSource { get; set; }
        #endregion
		#region DataSourceID
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string DataSourceID { get; set; }
		#endregion
		#region AppointmentDataSource
		[
		Bindable(false),
		Browsable(false),
		Category("Data"),
		Themeable(false),
		DefaultValue((string)null),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable
		]
		public virtual object AppointmentDataSource {
			// Stored on the appointments data helper, not on the control, so binding goes through
			// that helper's select.
			get { return AppointmentDataHelper.DataSource; }
			set { AppointmentDataHelper.DataSource = value; }
		}
		#endregion
		#region AppointmentDataSourceID
		/// <summary>
		/// Setting the ID hands it to the appointments helper, which performs the select against
		/// that data source control.
		/// </summary>
		[
		Localizable(false),
		Description("Gets or sets the ID of the control from which the scheduler retrieves the appointments."),
		DefaultValue(""),
		IDReferenceProperty(typeof(DataSourceControl)),
		Category("Data"),
		Themeable(false),
		AutoFormatDisable,
		TypeConverter(typeof(DataSourceIDConverter))
		]
		public virtual string AppointmentDataSourceID {
			get { return AppointmentDataHelper.DataSourceID; }
			set { AppointmentDataHelper.DataSourceID = value; }
		}
		#endregion
		#region AppointmentDataMember
		[
		Localizable(false),
		DefaultValue(""),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		Category("Data"),
		Themeable(false),
		AutoFormatDisable
		]
		public virtual string AppointmentDataMember {
			get { return AppointmentDataHelper.DataMember; }
			set { AppointmentDataHelper.DataMember = value; }
		}
		#endregion
		#region ResourceDataSource
		/// <summary>
		/// The three resource members mirror the appointment ones but delegate to the resources
		/// helper.
		/// </summary>
		[
		Bindable(false),
		Browsable(false),
		Category("Data"),
		Themeable(false),
		DefaultValue((string)null),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable
		]
		public virtual object ResourceDataSource {
			get { return ResourcesDataHelper.DataSource; }
			set { ResourcesDataHelper.DataSource = value; }
		}
		#endregion
		#region ResourceDataSourceID
		[
		Localizable(false),
		Description("Gets or sets the ID of the control from which the ASPxScheduler retrieves the resources."),
		DefaultValue(""),
		IDReferenceProperty(typeof(DataSourceControl)),
		Category("Data"),
		Themeable(false),
		AutoFormatDisable,
		TypeConverter(typeof(DataSourceIDConverter))
		]
		public virtual string ResourceDataSourceID {
			get { return ResourcesDataHelper.DataSourceID; }
			set { ResourcesDataHelper.DataSourceID = value; }
		}
		#endregion
		#region ResourceDataMember
		[
		Localizable(false),
		DefaultValue(""),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		Category("Data"),
		Themeable(false),
		AutoFormatDisable
		]
		public virtual string ResourceDataMember {
			get { return ResourcesDataHelper.DataMember; }
			set { ResourcesDataHelper.DataMember = value; }
		}
		#endregion
		#region Storage
		[
		Category("Data"),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to the storage object of the scheduler control."),
		AutoFormatDisable
        ]
        public ASPxSchedulerStorage Storage {
			// Built on first read through the virtual CreateStorage; after DisposeStorage nulls
			// the field, the next read builds a fresh storage.
			get {
				if (storage == null)
					storage = CreateStorage();
				return storage;
			}
		}
        #endregion
        #region Services
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public virtual ASPxSchedulerServices Services { get { return null; } } 
		#endregion
		#region Scheduler
		protected internal ASPxScheduler Scheduler { get; private set; } 
        #endregion
        /// <summary>
        /// The time zone reported to the scheduler core is the client time zone taken from the
        /// abstract TimeZoneHelper.
        /// </summary>
        TimeZoneInfo ITimeZoneHost.TimeZone { 
			get { return TimeZoneHelper.ClientTimeZone; } 
		}
		#region ReminderState
		/// <summary>
		/// Created on first use through the virtual CreateReminderState, which binds it to Storage,
		/// so reading it also creates the storage.
		/// </summary>
		protected internal virtual ReminderState ReminderState { 
			get {
				if (this.reminderState == null)
					this.reminderState = CreateReminderState();
				return this.reminderState;
			} 
		}
		#endregion
		protected internal MasterControlDefaultImplementation MasterControlDefaultImplementation {
			get { return masterControlDefaultImplementation; }
		}
		#region CallbackCommandManager
		protected internal ISchedulerCallbackCommandManager CallbackCommandManager { get { return this.callbackCommandManager; } private set { this.callbackCommandManager = value; } } 
		#endregion
		#region DataBoundLocker
		SchedulerDataBoundLocker DataBoundLocker { get { return dataBoundLocker; } }
		#endregion
		protected abstract void SubscribeReminderAlertEvent();
		protected abstract void UnsubscribeReminderAlertEvent();
		protected override Type GetLicenseType() {
			return typeof(ASPxSchedulerDataWebControlBase);
		}
		/// <summary>
		/// Two override points: CreateStorage is the entry used by the Storage getter, and
		/// CreateStorageCore is where the concrete storage is built.
		/// </summary>
		protected internal virtual ASPxSchedulerStorage CreateStorage() {
			return CreateStorageCore();
		}
		protected virtual ASPxSchedulerStorage CreateStorageCore() {
			return new ASPxSchedulerStorage(this);
		}
		protected virtual ReminderState CreateReminderState() {
			return new ReminderState(Storage);
		}
		protected virtual MasterControlDefaultImplementation CreateMasterControlDefaultImplementation() {
			return new MasterControlDefaultImplementation();
		}
		/// <summary>
		/// Runs the appointments helper's select again; PerformDataBinding then replaces the
		/// appointment data source with the result.
		/// </summary>
		protected internal void ReloadAppointments() {
			this.AppointmentDataHelper.PerformSelect();			
		}
		/// <summary>
		/// Subscribed from the constructor; the matching unsubscribe in DisposeStorage must run
		/// before the storage field is cleared.
		/// </summary>
		protected internal virtual void SubscribeStorageEvents() {
			Storage.AfterFetchAppointments += OnAfterFetchAppointments;			
		}
		protected internal virtual void UnsubscribeStorageEvents() {
			Storage.AfterFetchAppointments -= OnAfterFetchAppointments;			
		}
		/// <summary>
		/// After the storage raises AfterFetchAppointments, the appointment source is selected
		/// again so the new rows reach Storage.Appointments.
		/// </summary>
		protected internal virtual void OnAfterFetchAppointments(object sender, EventArgs e) {
			ReloadAppointments();			
		}
		/// <summary>
		/// Resources are selected before appointments, both between Storage.BeginUpdate and
		/// EndUpdate and inside the data-bound lock. The finally block ends the storage update and
		/// then the lock, in reverse order of opening, even when a select throws.
		/// PreventDataBinding is set only between the two selects, so just the following
		/// OnDataBinding call skips the base.
		/// </summary>
		protected void StorageDataBind() {
            DataBoundLocker.BeginUpdate();
			Storage.BeginUpdate();
			try {
				this.ResourcesDataHelper.PerformSelect();
				PreventDataBinding = true;
				AppointmentDataHelper.PerformSelect();
			}
			finally {
				Storage.EndUpdate();
                DataBoundLocker.EndUpdate();
			}
		}
		/// <summary>
		/// While StorageDataBind holds the lock, DataBound is only recorded on the locker and the
		/// base event is not raised here.
		/// </summary>
		protected override void OnDataBound(EventArgs e) {
			if (DataBoundLocker.Locked) {
				DataBoundLocker.SetOnDataBoundRaised();
				return;
			}
			base.OnDataBound(e);
		}
		/// <summary>
		/// Exposes the base RaiseDataBound to other types in this assembly.
		/// </summary>
		protected internal virtual void ProtectedRaiseDataBound() {
			base.RaiseDataBound();
		}
		/// <summary>
		/// Skips the base at most once per PreventDataBinding set, because the flag is cleared
		/// after every call.
		/// </summary>
		protected override void OnDataBinding(EventArgs e) {
			if (!PreventDataBinding)
				base.OnDataBinding(e);
			PreventDataBinding = false;
		}
		/// <summary>
		/// The target source is first reset to null and then given the converted data. An unknown
		/// helper name leaves both collections unchanged.
		/// </summary>
		protected override void PerformDataBinding(string dataHelperName, IEnumerable data) {
			if (dataHelperName == ResourcesDataHelperName) {
				Storage.Resources.DataSource = null;
				Storage.Resources.DataSource = GetActualDataSource(data, Storage.Resources);					
			} else if (dataHelperName == AppointmentsDataHelperName) {
				Storage.Appointments.DataSource = null;
				Storage.Appointments.DataSource = GetActualDataSource(data, Storage.Appointments);				
			}
		}
		/// <summary>
		/// Resources register first; CreateDataHelper gives only the appointments name its own
		/// helper type, and the resources helper comes from the base factory.
		/// </summary>
		protected override void RegisterDataHelpers() {
			DataContainer.RegisterDataHelper(CreateDataHelper(ResourcesDataHelperName));
			DataContainer.RegisterDataHelper(CreateDataHelper(AppointmentsDataHelperName));
		}
		/// <summary>
		/// Returns null when no AppointmentsDataHelper is registered; otherwise the helper supplies
		/// the ID.
		/// </summary>
		internal virtual object GetLastInsertedId() {
			if (AppointmentDataHelper == null)
				return null;
			return AppointmentDataHelper.GetLastInsertedId();
		}
		protected override DataHelperBase CreateDataHelper(string name) {
			if (name == AppointmentsDataHelperName)
				return new AppointmentsDataHelper(this, name);
			return base.CreateDataHelper(name);
		}
		/// <summary>
		/// A null data value is returned unchanged. Otherwise the creator, given the target
		/// collection as field checker, decides through CreateFakeDataTableIfNeeded whether to wrap
		/// the data or return it as it is.
		/// </summary>
		protected internal virtual object GetActualDataSource(IEnumerable data, ISchedulerMappingFieldChecker fieldProvider) {
			if (data != null) {
				FakeDataTableCreator creator = CreateFakeDataTableCreator(fieldProvider);
				return creator.CreateFakeDataTableIfNeeded(data);
			}
			return data;
		}
		/// <summary>
		/// The creator gets the result of Services, which is null unless a derived class overrides
		/// it.
		/// </summary>
		protected virtual FakeDataTableCreator CreateFakeDataTableCreator(ISchedulerMappingFieldChecker fieldProvider) {
			return new FakeDataTableCreator(Services, fieldProvider);
		}
		/// <summary>
		/// Gives the data source view registered under the appointments helper name.
		/// </summary>
		protected internal virtual System.Web.UI.DataSourceView GetAppointmentData() {
			return GetData(AppointmentsDataHelperName);
		}
		protected override bool HasFunctionalityScripts() {
			return true;
		}
		/// <summary>
		/// The scheduler scripts are registered after the base scripts, in the order listed, all
		/// from resources of the ASPxScheduler assembly.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();			
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.Common.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.API.Enums.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.API.Utils.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.API.Appointment.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.API.Reminder.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.API.Resource.js");
			RegisterIncludeScript(typeof(ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.GlobalFunctions.js");
		}
		public string GetAppointmentClientId(Appointment appointment) {
			return AppointmentSearchHelper.GetAppointmentClientId(appointment);
		}
		/// <summary>
		/// Client state with two entries: "delay" is GetReminderTime in milliseconds, or -1 when
		/// there are no future reminders, and "ignoredHash" is the ignored-reminder status hash.
		/// GetReminderClientObjectState reads back the same "ignoredHash" key.
		/// </summary>
		protected internal Hashtable GetReminderObjectState() {
			return new Hashtable(){ {"delay", GetReminderTime()}, {"ignoredHash", ReminderState.ClientReminderIgnoredStatusHash }};
		}
		/// <summary>
		/// Joins each ID's ToString with commas and no spaces; for example, IDs with strings a, b
		/// and c give "a,b,c".
		/// </summary>
		protected string GetReminderIdsString(List<ReminderClientId> ids) {
			return String.Join(",", ids.Select((i) => i.ToString()));
		}
		/// <summary>
		/// A missing "reminderState" entry, or one without "ignoredHash", yields an empty hash. Any
		/// other value is cast to IEnumerable, which throws InvalidCastException if it is not
		/// enumerable.
		/// </summary>
		protected internal ClientIgnoredRemindersHash GetReminderClientObjectState() {
			Hashtable clientObjectState = GetClientObjectStateValue<Hashtable>("reminderState");
			if (clientObjectState == null || !clientObjectState.ContainsKey("ignoredHash"))
				return new ClientIgnoredRemindersHash();
			object rawData = clientObjectState["ignoredHash"];
			return ClientIgnoredRemindersHash.FromClientObject((IEnumerable)rawData);
		}
		/// <summary>
		/// State is rebuilt from scratch on each alert. A reminder counts as ignored only when a
		/// handler set both Ignore and Handled; for example, Ignore true with Handled false adds it
		/// as an active reminder. Handled is set to true only after that test, so the test still
		/// sees the handler's value.
		/// </summary>
		protected internal virtual void OnReminderAlert(object sender, ReminderEventArgs e) {
			ReminderState.Reset();
			ReminderAlertNotificationCollection notifications = e.AlertNotifications;
			int count = notifications.Count;
			for (int i = 0; i < count; ++i) {
				ReminderAlertNotification notification = notifications[i];
				if (notification.Ignore && notification.Handled) 
					ReminderState.AddIgnoredReminder(notification.Reminder);				
				else 
					ReminderState.AddReminder(notification.Reminder);				
				notification.Handled = true;
			}
		}
		/// <summary>
		/// The nearest future reminder time is converted from operation time to local time and
		/// compared with now. For example, a reminder 90.5 seconds ahead gives 90500. A past or
		/// current time becomes 1 ms, anything beyond 10 days becomes 20 minutes (1200000), and the
		/// result is truncated to whole milliseconds. Without future reminders the result is -1.
		/// </summary>
		protected internal double GetReminderTime() {			
			if (ReminderState.FutureRemindersExist()) {
				DateTime timeOperational = Storage.TimeZoneEngine.FromOperationTime(ReminderState.GetNearestFutureReminderTime(), TimeZoneInfo.Local.Id);
				TimeSpan time = timeOperational - DateTime.Now;
				if (time.Ticks <= 0)
					time = TimeSpan.FromMilliseconds(1);
				if (time.TotalDays > 10)
					time = TimeSpan.FromMinutes(20);
				return Math.Truncate(time.TotalMilliseconds);
			}
			return -1;
		}
		/// <summary>
		/// The handler delegate is read from Events under onCustomCallback; with no handlers
		/// attached, nothing is raised.
		/// </summary>
		protected internal virtual void RaiseCustomCallback(string eventArgument) {
			CallbackEventArgsBase args = new CallbackEventArgsBase(eventArgument);
			CallbackEventHandlerBase customCallback = (CallbackEventHandlerBase)Events[onCustomCallback];
			if (customCallback != null)
				customCallback(this, args);
		}
		#region Commands
		/// <summary>
		/// Empty hooks that derived classes can override; ExecuteCommandCore calls them around each
		/// resolved command.
		/// </summary>
		protected virtual void BeforeExecuteCommand(ISchedulerCallbackCommand command) {
		}
		protected virtual void AfterExecuteCommand() { }
		protected virtual ISchedulerCallbackCommand GetCommandByInfo(CallbackCommandInfoBase commandInfo) {
			return CallbackCommandManager.GetCallbackCommand(commandInfo);
		}
		/// <summary>
		/// The abstract CreateCommandInfo parses the argument, and a null result means the callback
		/// is dropped without any command running.
		/// </summary>
		protected internal virtual void ExecuteCallback(string eventArgument) {
			CallbackCommandInfoBase commandInfo = CreateCommandInfo(eventArgument);
			if (commandInfo == null)
				return;
			ExecuteCallbackCommand(commandInfo);
		}
		/// <summary>
		/// Custom commands skip the manager lookup and the Before and After hooks and only raise
		/// CustomCallback. A command that the manager cannot resolve is ignored.
		/// </summary>
		protected internal virtual void ExecuteCallbackCommand(CallbackCommandInfoBase commandInfo) {
			if (CallbackCommandManager.IsCustomCommand(commandInfo)) {
				ExecuteCustomCommand(commandInfo);
				return;
			}
			ISchedulerCallbackCommand command = GetCommandByInfo(commandInfo);
			if (command != null)
				ExecuteCommandCore(commandInfo, command);
		}
		protected virtual void ExecuteCustomCommand(CallbackCommandInfoBase commandInfo) {
			RaiseCustomCallback(commandInfo.Parameters);
		}
		/// <summary>
		/// The hooks run in order around Execute without try and finally, so AfterExecuteCommand is
		/// skipped if Execute throws.
		/// </summary>
		protected virtual void ExecuteCommandCore(CallbackCommandInfoBase commandInfo, ISchedulerCallbackCommand command) {
			BeforeExecuteCommand(command);
			command.Execute(commandInfo.Parameters);
			AfterExecuteCommand();
		}
		#endregion
		/// <summary>
		/// Unsubscribing must come before the field is set to null, because
		/// UnsubscribeStorageEvents reads Storage, and a null field there would build a new
		/// storage. The callback command manager is cleared even when no storage existed.
		/// </summary>
		protected void DisposeStorage() {
			if (storage != null) {
				UnsubscribeStorageEvents();
				storage.Dispose();
				storage = null;
			}
			CallbackCommandManager = null;
		}
		/// <summary>
		/// Clears the master control implementation and then runs the base dispose.
		/// </summary>
		public override void Dispose() {
			this.masterControlDefaultImplementation = null;
			base.Dispose();
		}
		/// <summary>
		/// Supplies the client time zone used by ITimeZoneHost.TimeZone.
		/// </summary>
		public abstract TimeZoneHelper TimeZoneHelper { get; }		
		/// <summary>
		/// Turns the raw callback argument into command info; returning null makes ExecuteCallback
		/// do nothing.
		/// </summary>
		protected internal abstract CallbackCommandInfoBase CreateCommandInfo(string callbackArgument);
		protected internal abstract ISchedulerCallbackCommandManager CreateCallbackCommandManager();
	}
	#endregion	
}
