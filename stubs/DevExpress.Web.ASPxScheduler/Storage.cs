// Stand-in for the web scheduler's appointment labels and statuses, and the controllers that edit an appointment for the forms and
// the storage commands: a copy is edited, then applied to the source (or added when new); deleting removes the source.
using System;
using System.Drawing;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.XtraScheduler {
    public interface IAppointmentLabel : Web.ASPxScheduler.IUserInterfaceObject { }
}
namespace DevExpress.XtraScheduler.Native {
    public interface IAppointmentStatus : Web.ASPxScheduler.IUserInterfaceObject { }
}

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>A thing the user picks by its caption and colour (a label, a status).</summary>
    public interface IUserInterfaceObject {
        object Id { get; }
        string DisplayName { get; }
        Color GetColor();
    }
    public class AppointmentLabel : IAppointmentLabel {
        public AppointmentLabel(object id, string displayName, Color color) { Id = id; DisplayName = displayName; Color = color; }
        public object Id { get; private set; }
        public string DisplayName { get; set; }
        public Color Color { get; set; }
        public Color GetColor() { return Color; }
    }
    public class AppointmentStatus : IAppointmentStatus {
        public static readonly AppointmentStatus Empty = new AppointmentStatus(0, "Free", Color.White);
        public AppointmentStatus(object id, string displayName, Color color) { Id = id; DisplayName = displayName; Color = color; }
        public object Id { get; private set; }
        public string DisplayName { get; set; }
        public Color Color { get; set; }
        public Color GetColor() { return Color; }
    }
    public class AppointmentLabelCollection : DXCollectionBase<IAppointmentLabel> {
        public AppointmentLabel GetById(object id) { return this.OfType<AppointmentLabel>().FirstOrDefault(l => Equals(l.Id, id)); }
        public AppointmentLabel Add(object id, string displayName, Color color) { AppointmentLabel label = new AppointmentLabel(id, displayName, color); Add(label); return label; }
    }
    public class AppointmentStatusCollection : DXCollectionBase<IAppointmentStatus> {
        public AppointmentStatus GetById(object id) { return this.OfType<AppointmentStatus>().FirstOrDefault(s => Equals(s.Id, id)); }
        public AppointmentStatus Add(object id, string displayName, Color color) { AppointmentStatus status = new AppointmentStatus(id, displayName, color); Add(status); return status; }
    }
}

namespace DevExpress.XtraScheduler.Native {
    using DevExpress.Web.ASPxScheduler;
    /// <summary>Edits an appointment through a copy: ApplyChanges writes the copy back to the source (adding the source when new).</summary>
    public class AppointmentModificationControllerBase {
        protected virtual TimeZoneHelper SchedulerTimeZoneHelper { get { return null; } }
        protected virtual bool IsAppointmentTimeZoneAvailable { get { return false; } }
        protected virtual bool ResourceSharingEnabled { get { return false; } }
        protected virtual DayOfWeek FirstDayOfWeek { get { return DayOfWeek.Sunday; } }
        public ASPxSchedulerStorage SchedulerStorage { get; private set; }
        public Appointment SourceAppointment { get; private set; }
        public Appointment EditedAppointmentCopy { get; private set; }
        /// <summary>The pattern being edited (the source's, or the source when it is one).</summary>
        public Appointment EditedPattern { get { return SourceAppointment == null ? null : SourceAppointment.Type == AppointmentType.Pattern ? EditedAppointmentCopy : SourceAppointment.RecurrencePattern; } }
        public bool IsNewAppointment { get; set; }
        public bool TimeZonesEnabled { get { return IsAppointmentTimeZoneAvailable; } }
        public string TimeZoneId { get; set; }
        public bool CanDeleteAppointment { get { return SourceAppointment != null && !IsNewAppointment; } }
        public void Initialize(ASPxSchedulerStorage storage, Appointment appointment) {
            SchedulerStorage = storage;
            SourceAppointment = appointment;
            IsNewAppointment = appointment != null && storage != null && !storage.Appointments.Items.Contains(appointment);
            EditedAppointmentCopy = appointment == null ? null : Copy(appointment);
        }
        static Appointment Copy(Appointment source) {
            Appointment copy = new Appointment(source.Type) { Start = source.Start, End = source.End, Subject = source.Subject, AllDay = source.AllDay,
                Location = source.Location, Description = source.Description, LabelKey = source.LabelKey, StatusKey = source.StatusKey, Id = source.Id };
            copy.ResourceIds.AddRange(source.ResourceIds);
            copy.Reminder = source.Reminder;
            return copy;
        }
        /// <summary>Writes the edited copy to the source; a new appointment is added to the storage.</summary>
        public virtual void ApplyChanges() {
            Appointment target = SourceAppointment, copy = EditedAppointmentCopy;
            if(target == null || copy == null) return;
            target.Start = copy.Start; target.End = copy.End; target.Subject = copy.Subject; target.AllDay = copy.AllDay;
            target.Location = copy.Location; target.Description = copy.Description; target.LabelKey = copy.LabelKey; target.StatusKey = copy.StatusKey;
            target.ResourceIds.Clear(); target.ResourceIds.AddRange(copy.ResourceIds);
            target.Reminder = copy.Reminder;
            if(IsNewAppointment && SchedulerStorage != null) { SchedulerStorage.Appointments.Add(target); IsNewAppointment = false; }
        }
        public virtual void DeleteAppointment() { if(SourceAppointment != null && !IsNewAppointment) SourceAppointment.Delete(); }
        /// <summary>True when the edited copy overlaps no other appointment of the same resource (or resource sharing is on).</summary>
        public bool IsConflictResolved() {
            if(ResourceSharingEnabled || SchedulerStorage == null || EditedAppointmentCopy == null) return true;
            foreach(Appointment other in SchedulerStorage.Appointments.Items) {
                if(other == SourceAppointment) continue;
                bool sameResource = Equals(other.ResourceId, EditedAppointmentCopy.ResourceId);
                if(sameResource && other.Start < EditedAppointmentCopy.End && other.End > EditedAppointmentCopy.Start) return false;
            }
            return true;
        }
    }
    /// <summary>Whether an appointment belongs to the filter's resources (any resource when Resources is empty or holds the empty one).</summary>
    public class AppointmentResourcesMatchFilter {
        public TimeZoneHelper TimeZoneHelper { get; set; }
        public ResourceBaseCollection Resources { get; set; }
        public Func<Appointment, bool> AppointmentExternalFilter { get; set; }
        public bool ResourceSharing { get; set; }
        public bool ShowOnlyResourceAppointments { get; set; }
        public bool MatchAppointmentResourceIds(Appointment apt) {
            if(AppointmentExternalFilter != null && !AppointmentExternalFilter(apt)) return false;
            if(Resources == null || Resources.Count == 0 || Resources.Contains(ResourceBase.Empty)) return true;
            if(apt.ResourceIds.Count == 0) return !ShowOnlyResourceAppointments;
            return Resources.Any(r => apt.ResourceIds.Any(id => Equals(id, r.Id)));
        }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The controller of the appointment edit form of a scheduler.</summary>
    public class AppointmentFormController : AppointmentModificationControllerBase {
        public AppointmentFormController(ASPxScheduler control, Appointment apt) {
            Control = control;
            Initialize(control.Storage, apt);
        }
        public ASPxScheduler Control { get; private set; }
        /// <summary>The edited appointment's subject, times and resources (of its edited copy).</summary>
        public string Subject { get { return EditedAppointmentCopy == null ? null : EditedAppointmentCopy.Subject; } set { if(EditedAppointmentCopy != null) EditedAppointmentCopy.Subject = value; } }
        public DateTime Start { get { return EditedAppointmentCopy == null ? DateTime.MinValue : EditedAppointmentCopy.Start; } set { if(EditedAppointmentCopy != null) EditedAppointmentCopy.Start = value; } }
        public DateTime End { get { return EditedAppointmentCopy == null ? DateTime.MinValue : EditedAppointmentCopy.End; } set { if(EditedAppointmentCopy != null) EditedAppointmentCopy.End = value; } }
        public System.Collections.Generic.IEnumerable<object> ResourceIds { get { return EditedAppointmentCopy == null ? Enumerable.Empty<object>() : EditedAppointmentCopy.ResourceIds; } }
        protected override TimeZoneHelper SchedulerTimeZoneHelper { get { return Control.TimeZoneHelper; } }
        protected override bool ResourceSharingEnabled { get { return Control.Storage.ResourceSharing; } }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The container that a form's template is instantiated in.</summary>
    public class SchedulerFormTemplateContainer : System.Web.UI.WebControls.WebControl, System.Web.UI.INamingContainer {
        public SchedulerFormTemplateContainer() : base(System.Web.UI.HtmlTextWriterTag.Div) { }
        public SchedulerFormTemplateContainer(ASPxScheduler control) : this() { Control = control; }
        public ASPxScheduler Control { get; private set; }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    public class AppointmentFormTemplateContainer : SchedulerFormTemplateContainer {
        public AppointmentFormTemplateContainer() { }
        public AppointmentFormTemplateContainer(ASPxScheduler control) : base(control) { }
    }
    public class AppointmentInplaceEditorTemplateContainer : AppointmentFormTemplateContainer {
        public AppointmentInplaceEditorTemplateContainer() { }
        public AppointmentInplaceEditorTemplateContainer(ASPxScheduler control) : base(control) { }
    }
    public class GotoDateFormTemplateContainer : SchedulerFormTemplateContainer {
        public GotoDateFormTemplateContainer() { }
        public GotoDateFormTemplateContainer(ASPxScheduler control) : base(control) { }
    }
    public class RecurrentAppointmentDeleteFormTemplateContainer : SchedulerFormTemplateContainer {
        public RecurrentAppointmentDeleteFormTemplateContainer() { }
        public RecurrentAppointmentDeleteFormTemplateContainer(ASPxScheduler control) : base(control) { }
    }
    public class RecurrentAppointmentEditFormTemplateContainer : SchedulerFormTemplateContainer {
        public RecurrentAppointmentEditFormTemplateContainer() { }
        public RecurrentAppointmentEditFormTemplateContainer(ASPxScheduler control) : base(control) { }
    }
    public class RemindersFormTemplateContainer : SchedulerFormTemplateContainer {
        public RemindersFormTemplateContainer() { }
        public RemindersFormTemplateContainer(ASPxScheduler control) : base(control) { }
    }
}
