// Stand-in: scheduler core types that the web scheduler fragments use and that need the web-controls stand-in (built into 004's assembly).
using System;
using System.Collections.Generic;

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
        protected internal virtual MappingBase CreateMapping(string mappingName) { return default(MappingBase); }
        public virtual string[] GetRequiredMappingNames() { return default(string[]); }
        protected internal virtual Web.ASPxScheduler.MappingsTokenInfos GetMappingsTokenInfos() { return default(Web.ASPxScheduler.MappingsTokenInfos); }
    }
    public interface IAppointmentEditDialogViewModel : Web.ASPxScheduler.IDialogViewModelBase {
        void Validate();
        bool IsValid { get; set; }
        void Save(Web.ASPxScheduler.Internal.AppointmentFormController controller);
        string ErrorMessage { get; set; }
    }
    public interface ISchedulerDeferredScrollingOption {
        event DevExpress.Utils.Controls.BaseOptionChangedEventHandler Changed;
    }
    public class InnerSchedulerControl {
        public Web.ASPxScheduler.ASPxScheduler Owner { get; set; }
    }
    public class ResourceMappingInfo {
        protected internal virtual bool UseParentId { get; }
        protected internal virtual string SRId { get; }
        public virtual string Id { get; set; }
        public virtual string Caption { get; set; }
        public virtual string Color { get; set; }
        public virtual string Image { get; set; }
        public virtual string ParentId { get; set; }
        protected internal virtual ResourceIdMapping GetResourceIdMapping() { return default(ResourceIdMapping); }
        protected internal virtual Web.ASPxScheduler.MappingsTokenInfos GetMappingsTokenInfos() { return default(Web.ASPxScheduler.MappingsTokenInfos); }
        protected internal virtual MappingBase CreateMapping(string mappingName) { return default(MappingBase); }
    }
    public class ResourceMappingsTokenInfos {
        protected internal virtual void AddIdTokenInfoDictionary() { }
        protected internal virtual Web.ASPxScheduler.TokenInfoDictionary CreateIdTokenInfoDictionary() { return default(Web.ASPxScheduler.TokenInfoDictionary); }
        protected internal virtual void AddParentIdTokenInfoDictionary() { }
        public void Add(string arg0, Web.ASPxScheduler.TokenInfoDictionary arg1) { }
        public void AppendResourceSynonymsAsAttendants(object tokenInfo) { }
    }
    public class SchedulerOptionsViewBase {
        protected internal virtual void ResetCore() { }
        public virtual void Assign(DevExpress.Utils.Controls.BaseOptions options) { }
        public void OnChanged(DevExpress.Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class SchedulerResourceHeaderOptionsBase {
        public virtual int Height { get; set; }
        public virtual HeaderImageSizeMode ImageSizeMode { get; set; }
        protected internal virtual void ResetCore() { }
        public virtual void Assign(DevExpress.Utils.Controls.BaseOptions options) { }
        public void OnChanged(DevExpress.Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public void BeginUpdate() { }
        public object RotateCaption { get; set; }
        public object ImageAlign { get; set; }
        public void EndUpdate() { }
    }
    public class SchedulerViewTypedRepositoryBase<T> {
        protected internal virtual void CreateViews(InnerSchedulerControl control) { }
        public void RegisterView(Web.ASPxScheduler.DayView arg0) { }
    }
}

namespace DevExpress.XtraScheduler.Data {
    public class AppointmentDataManager {
        public virtual void CommitNewObject(Appointment obj, Native.MappingCollection mappings) { }
        protected virtual Native.SchedulerDataController CreateDataController() { return default(Native.SchedulerDataController); }
        public Web.ASPxScheduler.WebSchedulerDataController DataController { get; set; }
        public void LoadObjectProperty(Appointment apt, object arg1, Native.MappingBase idMapping) { }
    }
}

namespace DevExpress.Web {
    public class ASPxLayoutBuilderControlProvider {
        public ASPxLayoutBuilderControlProvider(ASPxScheduler.DialogControl dialogControl) { }
    }
}
