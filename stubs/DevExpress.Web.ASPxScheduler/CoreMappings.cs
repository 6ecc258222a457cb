// Stand-in: scheduler core types that the web scheduler fragments use and that need the web-controls stand-in (built into 004's assembly).
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraScheduler.Native {
    public class AppointmentMappingInfo {
        public virtual string PercentComplete { get; set; }
        protected internal virtual bool UsePercentComplete { get; }
        public virtual string Type { get; set; }
        public virtual string AppointmentId { get; set; }
        public virtual string AllDay { get; set; }
        public virtual string Status { get; set; }
        public virtual string Label { get; set; }
        public virtual string Description { get; set; }
        public virtual string End { get; set; }
        public virtual string Location { get; set; }
        public virtual string RecurrenceInfo { get; set; }
        public virtual string ReminderInfo { get; set; }
        public virtual string ResourceId { get; set; }
        public virtual string Start { get; set; }
        public virtual string Subject { get; set; }
        public virtual string TimeZoneId { get; set; }
        public DateTimeSavingMode DateTimeSavingMode { get; set; }
        /// <summary>The mappings of the members that have a data field.</summary>
        public MappingCollection ToMappingCollection() {
            MappingCollection result = new MappingCollection();
            foreach(var pair in new[] { new KeyValuePair<string, string>("Id", AppointmentId), new KeyValuePair<string, string>("Start", Start), new KeyValuePair<string, string>("End", End),
                new KeyValuePair<string, string>("Subject", Subject), new KeyValuePair<string, string>("Description", Description), new KeyValuePair<string, string>("Location", Location),
                new KeyValuePair<string, string>("AllDay", AllDay), new KeyValuePair<string, string>("Label", Label), new KeyValuePair<string, string>("Status", Status),
                new KeyValuePair<string, string>("ResourceId", ResourceId), new KeyValuePair<string, string>("Type", Type) })
                if(!string.IsNullOrEmpty(pair.Value)) result.Add(new MappingBase { Name = pair.Key, Member = pair.Value });
            return result;
        }
        /// <summary>The data fields that the mappings name.</summary>
        public IEnumerable<string> GetMappedFields() {
            return new[] { AppointmentId, Type, Start, End, Subject, Description, Location, AllDay, Label, Status, ResourceId, RecurrenceInfo, ReminderInfo, TimeZoneId }.Where(f => !string.IsNullOrEmpty(f));
        }
        /// <summary>An appointment made from a data row through the mapped fields (a row without a start gives null).</summary>
        public Appointment CreateAppointment(object row) {
            object start = Web.ASPxScheduler.MappingValue.Read(row, Start);
            if(start == null || start is DBNull) return null;
            object typeValue = Web.ASPxScheduler.MappingValue.Read(row, Type);
            AppointmentType type = typeValue == null || typeValue is DBNull ? AppointmentType.Normal : (AppointmentType)Convert.ToInt32(typeValue);
            Appointment apt = new Appointment(type);
            apt.Start = Convert.ToDateTime(start);
            object end = Web.ASPxScheduler.MappingValue.Read(row, End);
            apt.End = end == null || end is DBNull ? apt.Start : Convert.ToDateTime(end);
            apt.Subject = Convert.ToString(Web.ASPxScheduler.MappingValue.Read(row, Subject));
            apt.Description = Convert.ToString(Web.ASPxScheduler.MappingValue.Read(row, Description));
            apt.Location = Convert.ToString(Web.ASPxScheduler.MappingValue.Read(row, Location));
            object allDay = Web.ASPxScheduler.MappingValue.Read(row, AllDay);
            apt.AllDay = allDay != null && !(allDay is DBNull) && Convert.ToBoolean(allDay);
            apt.Id = Web.ASPxScheduler.MappingValue.Read(row, AppointmentId);
            apt.LabelKey = Web.ASPxScheduler.MappingValue.Read(row, Label);
            apt.StatusKey = Web.ASPxScheduler.MappingValue.Read(row, Status);
            object resource = Web.ASPxScheduler.MappingValue.Read(row, ResourceId);
            if(resource != null && !(resource is DBNull)) apt.ResourceId = resource;
            return apt;
        }
        /// <summary>The mapping of a member: bound to the data field of the same name among the mappings.</summary>
        protected internal virtual MappingBase CreateMapping(string mappingName) {
            MappingBase mapping = ToMappingCollection()[mappingName];
            return mapping ?? new MappingBase { Name = mappingName };
        }
        public virtual string[] GetRequiredMappingNames() { return new[] { "Start", "End" }; }
        protected internal virtual Web.ASPxScheduler.MappingsTokenInfos GetMappingsTokenInfos() { return new AppointmentMappingsTokenInfos(); }
    }
    public interface IAppointmentEditDialogViewModel : Web.IDialogViewModelBase {
        void Validate();
        bool IsValid { get; set; }
        void Save(Web.ASPxScheduler.Internal.AppointmentFormController controller);
        string ErrorMessage { get; set; }
    }
    public interface ISchedulerDeferredScrollingOption {
        event DevExpress.Utils.Controls.BaseOptionChangedEventHandler Changed;
    }
    public class ResourceMappingInfo {
        protected internal virtual bool UseParentId { get; }
        protected internal virtual string SRId { get; }
        public virtual string Id { get; set; }
        public virtual string Caption { get; set; }
        public virtual string Color { get; set; }
        public virtual string Image { get; set; }
        public virtual string ParentId { get; set; }
        protected internal virtual ResourceIdMapping GetResourceIdMapping() { return new ResourceIdMapping { Member = Id }; }
        protected internal virtual Web.ASPxScheduler.MappingsTokenInfos GetMappingsTokenInfos() { return new ResourceMappingsTokenInfos(); }
        /// <summary>The mapping of a member (Id, Caption, Color, Image, ParentId) to its data field.</summary>
        protected internal virtual MappingBase CreateMapping(string mappingName) {
            if(mappingName == "Id") return GetResourceIdMapping();
            System.Reflection.PropertyInfo property = GetType().GetProperty(mappingName);
            return new MappingBase { Name = mappingName, Member = property == null ? null : property.GetValue(this, null) as string };
        }
    }
}

namespace DevExpress.XtraScheduler.Data {
    public class AppointmentDataManager {
        Native.SchedulerDataController dataController;
        /// <summary>Called after a new appointment's row was added to the data source.</summary>
        public virtual void CommitNewObject(Appointment obj, Native.MappingCollection mappings) { }
        protected virtual Native.SchedulerDataController CreateDataController() { return new Native.SchedulerDataController(); }
        public Native.SchedulerDataController DataController { get { if(dataController == null) dataController = CreateDataController(); return dataController; } }
        /// <summary>Sets the mapped member of the appointment from the row (for the id: the row's id field).</summary>
        public void LoadObjectProperty(Appointment apt, object row, Native.MappingBase mapping) {
            if(mapping == null) return;
            Web.ASPxScheduler.WebSchedulerDataController web = DataController as Web.ASPxScheduler.WebSchedulerDataController;
            object value = row != null ? Web.ASPxScheduler.MappingValue.Read(row, mapping.Member) : web != null && web.DataProvider != null ? web.DataProvider.GetLastInsertedId() : null;
            if(mapping.Name == "Id") apt.Id = value;
        }
    }
}

namespace DevExpress.Web {
}
