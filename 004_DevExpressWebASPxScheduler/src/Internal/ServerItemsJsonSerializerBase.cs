/*
 * Connects appointment render-item category collections, keyed by category id, to the
 * AppointmentControls of one AppointmentsBlock. GenerateScript first fills every category from
 * every control and then writes each category's script. GetRenderItemsKeys reads one control's
 * item keys from a single category. DefaultRenderItemsJsonSerializer registers only category 4.
 * ClientRenderItemsJsonSerializer registers 0, 3 and 4, plus a default category 2 for common
 * images, and returns callback diffs for all of them. AppointmentJsonConvertor turns one
 * appointment into a positional array with its ids, flags, client-time interval, text, resources,
 * indexes and custom properties.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Text;

using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxScheduler.Internal {
    #region ServerItemsJsonSerializerBase
    public abstract class ServerItemsJsonSerializerBase {
        /// <summary>
        /// Generation must come first, because the script is written from the collections that
        /// GenerateRenderItems fills.
        /// </summary>
        public void GenerateScript(StringBuilder sb, string localVarName) {
            GenerateRenderItems();
            GenerateRenderItemsScript(sb, localVarName);
        }
        readonly AppointmentsBlock appointmentsBlock;
        Dictionary<int, IAppointmentRenderItemsCategoryCollection> renderItemsCategories;

        protected abstract Dictionary<int, IAppointmentRenderItemsCategoryCollection> CreateRenderItemsCategories();

        /// <summary>
        /// The control collection is fetched from the block on every access and is not cached.
        /// </summary>
        protected ControlCollection AppointmentControls { get { return appointmentsBlock.GetAppointmentControls(); } }
        protected ASPxScheduler Owner { get; private set; }
        /// <summary>
        /// The dictionary is built by CreateRenderItemsCategories on first access and is reused
        /// after that.
        /// </summary>
        protected Dictionary<int, IAppointmentRenderItemsCategoryCollection> RenderItemsCategories {
            get {
                if (renderItemsCategories == null)
                    renderItemsCategories = CreateRenderItemsCategories();
                return renderItemsCategories;
            }
        }

        protected ServerItemsJsonSerializerBase(AppointmentsBlock appointmentsBlock, ASPxScheduler scheduler) {
            this.appointmentsBlock = appointmentsBlock;
            this.Owner = scheduler;
        }
        #region RenderItems
        #region GenerateRenderItems
        public virtual void GenerateRenderItems() {
            // The foreach casts every entry to WebControl, so a control of another type throws.
            // Entries that are WebControls but not AppointmentControls are skipped.
            foreach (WebControl control in AppointmentControls) {
                AppointmentControl aptControl = control as AppointmentControl;
                if (aptControl != null)
                    GenerateRenderItemsForControl(aptControl);
            }
        }
        protected void GenerateRenderItemsForControl(AppointmentControl aptControl) {
            foreach (IAppointmentRenderItemsCategoryCollection renderItems in RenderItemsCategories.Values)
                renderItems.GenerateItems(aptControl);
        }
        #endregion
        #region GenerateRenderItemsScript
        protected virtual void GenerateRenderItemsScript(StringBuilder sb, string localVarName) {
            foreach (IAppointmentRenderItemsCategoryCollection renderItemsCollection in RenderItemsCategories.Values)
                renderItemsCollection.GenerateScript(sb, localVarName);
        }
        /// <summary>
        /// categoryId must be registered, or the dictionary lookup throws KeyNotFoundException. For
        /// example, DefaultRenderItemsJsonSerializer has only id 4.
        /// </summary>
        public List<int> GetRenderItemsKeys(AppointmentControl aptControl, int categoryId){
            return RenderItemsCategories[categoryId].GetItemsKeys(aptControl);
        }
        #endregion
        #region GetRenderItemsCallbackResult
        /// <summary>
        /// Both callback methods return null here; ClientRenderItemsJsonSerializer overrides them
        /// to return tables.
        /// </summary>
        public virtual object GetRenderItemsCallbackResult(Hashtable checkSums) {
            return null;
        }
        public virtual object GetRenderItemsCheckSumCallbackResult(Hashtable checkSums) {
            return null;
        }
        #endregion
        #endregion
    }
    
    public class DefaultRenderItemsJsonSerializer : ServerItemsJsonSerializerBase {
        public DefaultRenderItemsJsonSerializer(AppointmentsBlock appointmentsBlock, ASPxScheduler scheduler)
            : base(appointmentsBlock, scheduler) {
        }
        protected override Dictionary<int, IAppointmentRenderItemsCategoryCollection> CreateRenderItemsCategories() {
            return new Dictionary<int, IAppointmentRenderItemsCategoryCollection>() 
            { 
                { 4, new RecurrenceInfoRenderItemsCategoryCollection() },
            };
        }
    }
    public class ClientRenderItemsJsonSerializer : ServerItemsJsonSerializerBase {
        public ClientRenderItemsJsonSerializer(AppointmentsBlock appointmentsBlock, ASPxScheduler scheduler)
            : base(appointmentsBlock, scheduler) {
        }

        /// <summary>
        /// Default categories are kept apart because their GenerateItems takes no appointment
        /// control.
        /// </summary>
        Dictionary<int, IDefaultRenderItemsCategoryCollection> defaultRenderItemsCategories;
        protected Dictionary<int, IDefaultRenderItemsCategoryCollection> DefaultRenderItemsCategories {
            get {
                if (defaultRenderItemsCategories == null)
                    defaultRenderItemsCategories = CreateDefaultRenderItemsCategories();
                return defaultRenderItemsCategories;
            }
        }

        #region CreateRenderItemsCategories
        protected override Dictionary<int, IAppointmentRenderItemsCategoryCollection> CreateRenderItemsCategories() {
            return new Dictionary<int, IAppointmentRenderItemsCategoryCollection>() {
                { 0, new StylesRenderItemsCategoryCollection() },
                { 3, new ImagesRenderItemsCategoryCollection() },
                { 4, new RecurrenceInfoRenderItemsCategoryCollection() },
            };
        }
        #endregion
        #region CreateDefaultRenderItemsCategories
        protected Dictionary<int, IDefaultRenderItemsCategoryCollection> CreateDefaultRenderItemsCategories() {
            return new Dictionary<int, IDefaultRenderItemsCategoryCollection>() {
                { 2, new CommonImagesRenderItemsCategoryCollection(Owner.Images) },
            };
        }
        #endregion
        #region RenderItems
        #region GenerateRenderItems
        /// <summary>
        /// Appointment categories are filled first and then the default ones; the script override
        /// below follows the same order.
        /// </summary>
        public override void GenerateRenderItems() {
            base.GenerateRenderItems();
            foreach (IDefaultRenderItemsCategoryCollection renderItems in DefaultRenderItemsCategories.Values)
                renderItems.GenerateItems();
        }
        #endregion
        #region GenerateRenderItemsScript
        protected override void GenerateRenderItemsScript(StringBuilder sb, string localVarName) {
            base.GenerateRenderItemsScript(sb, localVarName);
            foreach (IDefaultRenderItemsCategoryCollection categoryCollection in DefaultRenderItemsCategories.Values)
                categoryCollection.GenerateScript(sb, localVarName);
        }
        #endregion
        #region GetRenderItemsCallbackResult
        /// <summary>
        /// Results from every collection go into one Hashtable keyed by category-key strings, so
        /// category keys must not repeat across collections. A repeated key makes Hashtable.Add
        /// throw.
        /// </summary>
        public override object GetRenderItemsCallbackResult(Hashtable itemsCheckSums) {
            Hashtable result = new Hashtable();
            foreach(IAppointmentRenderItemsCategoryCollection collection in RenderItemsCategories.Values)
                collection.AppendCallbackResult(result, itemsCheckSums);
            foreach(IDefaultRenderItemsCategoryCollection defaultCollection in DefaultRenderItemsCategories.Values)
                defaultCollection.AppendCallbackResult(result, itemsCheckSums);
            return result;
        }
        public override object GetRenderItemsCheckSumCallbackResult(Hashtable itemsCheckSums) {
            Hashtable result = new Hashtable();
            foreach (IAppointmentRenderItemsCategoryCollection collection in RenderItemsCategories.Values)
                collection.AppendCheckSumsCallbackResult(result, itemsCheckSums);
            foreach (IDefaultRenderItemsCategoryCollection defaultCollection in DefaultRenderItemsCategories.Values)
                defaultCollection.AppendCheckSumsCallbackResult(result, itemsCheckSums);
            return result;
        }
        #endregion
        #endregion
    }
    #endregion
    #region AppointmentJsonConvertor
    public static class AppointmentJsonConvertor {
        /// <summary>
        /// The array is positional with 17 entries: client id, type, recurring flag, operation
        /// flags, all-day, start, end, duration, subject, description, location, resource ids,
        /// status index, label index, recurrence info id, pattern client id and custom properties.
        /// Its hash is the appointment checksum.
        /// </summary>
        public static List<object> GetAppointmentJson(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            List<object> result = new List<object>() {
                AppointmentSearchHelper.GetAppointmentClientId(appointment),
                appointment.Type, 
                appointment.IsRecurring,
                GetOperationFlags(appointment, dataControl),
                appointment.AllDay
            };
            result.AddRange(GetIntervalProperties(appointment, dataControl));
            result.Add(appointment.Subject);
            result.Add(appointment.Description);
            result.Add(appointment.Location);
            result.Add(new List<object>(SchedulerIdHelper.GenerateResourceIds(appointment.ResourceIds)));
            result.Add(GetStatusIndex(appointment, dataControl));
            result.Add(GetLabelIndex(appointment, dataControl));
            result.Add(GetRecurrenceInfoIndex(appointment));
            result.Add(GetRecurrencePatternIndex(appointment));
            result.Add(GetCustomAppointmentPropertiesRender(appointment, dataControl));
            return result;
        }
        /// <summary>
        /// This sends the status's position in the storage collection, not its key.
        /// </summary>
        static int GetStatusIndex(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            AppointmentStatusCollection statuses = dataControl.Storage.Appointments.Statuses;
            AppointmentStatus status = statuses.GetById(appointment.StatusKey);
            return statuses.IndexOf(status);
        }
        static int GetLabelIndex(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            AppointmentLabelCollection labels = dataControl.Storage.Appointments.Labels;
            AppointmentLabel label = labels.GetById(appointment.LabelKey);
            return labels.IndexOf(label);
        }
        /// <summary>
        /// The result is null unless the appointment has a recurrence pattern, in which case it is
        /// that pattern's client id.
        /// </summary>
        static string GetRecurrencePatternIndex(DevExpress.XtraScheduler.Appointment appointment) {
            string patternIndex = null;
            if (appointment.RecurrencePattern != null)
                patternIndex = AppointmentSearchHelper.GetAppointmentClientId(appointment.RecurrencePattern);
            return patternIndex;
        }
        static string GetRecurrenceInfoIndex(DevExpress.XtraScheduler.Appointment appointment) {
            string infoIndex = null;
            if (appointment.RecurrenceInfo != null)
                infoIndex = appointment.RecurrenceInfo.Id.ToString();
            return infoIndex;
        }
        /// <summary>
        /// The flags are 0 when the data control is not an ASPxScheduler.
        /// </summary>
        static int GetOperationFlags(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            ASPxScheduler scheduler = dataControl as ASPxScheduler;
            if (scheduler == null)
                return 0;
            AppointmentOperationFlagsHelper helper = new AppointmentOperationFlagsHelper();
            AppointmentOperationFlags flags = helper.CalculateAppointmentFlags(scheduler.InnerControl, appointment);
            return flags.Serialize();
        }
        static IEnumerable<object> GetIntervalProperties(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            DevExpress.XtraScheduler.TimeInterval interval = GetTimeZoneInterval(appointment, dataControl.TimeZoneHelper);
            // Start and end are converted to client time, but the duration is taken from the
            // appointment in milliseconds. For example, 90 minutes gives 5400000.
            return new List<object>() { interval.Start, interval.End, appointment.Duration.TotalMilliseconds };
        }
        static DevExpress.XtraScheduler.TimeInterval GetTimeZoneInterval(DevExpress.XtraScheduler.Appointment appointment, DevExpress.XtraScheduler.TimeZoneHelper timeZoneHelper) {
            return timeZoneHelper.ToClientTime(appointment.GetInterval(), timeZoneHelper.OperationTimeZone.Id, true);
        }
        /// <summary>
        /// Handlers raised through RaiseInitClientAppointment fill the dictionary. It stays empty
        /// when the data control is not an ASPxScheduler.
        /// </summary>
        static Dictionary<string, object> GetCustomAppointmentPropertiesRender(DevExpress.XtraScheduler.Appointment appointment, ASPxSchedulerDataWebControlBase dataControl) {
            Dictionary<string, object> result = new Dictionary<string, object>();
            ASPxScheduler scheduler = dataControl as ASPxScheduler;
            if (scheduler != null)
                scheduler.RaiseInitClientAppointment(appointment, result);
            return result;
        }
    }
    #endregion
}
