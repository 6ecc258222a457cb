// Stand-in for the web scheduler's appointment labels and statuses, and the controllers that edit an appointment for the forms and
// the storage commands: a copy is edited, then applied to the source (or added when new); deleting removes the source.
using System;
using System.Drawing;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler.Localization;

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
    /// <summary>A label an appointment is marked with: a caption for the appointment, one for the menu, and a colour.</summary>
    public class AppointmentLabel : IAppointmentLabel {
        public AppointmentLabel() : this(null, Color.Empty, string.Empty, string.Empty) { }
        public AppointmentLabel(object id, string displayName, Color color) : this(id, color, displayName, displayName) { }
        public AppointmentLabel(object id, Color color, string displayName, string menuCaption) { Id = id; Color = color; DisplayName = displayName; MenuCaption = menuCaption; }
        public object Id { get; set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public Color Color { get; set; }
        public Color GetColor() { return Color; }
    }
    /// <summary>A status of an appointment (free, busy ...): its kind, captions and colour.</summary>
    public class AppointmentStatus : IAppointmentStatus {
        public static readonly AppointmentStatus Empty = new AppointmentStatus(0, "Free", Color.White);
        public AppointmentStatus() : this(null, AppointmentStatusType.Custom, string.Empty, string.Empty) { }
        public AppointmentStatus(object id, string displayName, Color color) : this(id, AppointmentStatusType.Custom, displayName, displayName) { Color = color; }
        public AppointmentStatus(object id, AppointmentStatusType type, string displayName, string menuCaption) { Id = id; Type = type; DisplayName = displayName; MenuCaption = menuCaption; }
        public object Id { get; set; }
        public AppointmentStatusType Type { get; set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public Color Color { get; set; }
        public Color GetColor() { return Color; }
    }
    /// <summary>The labels of a storage; a new collection is filled with the default labels by LoadDefaults.</summary>
    public class AppointmentLabelCollection : UserInterfaceObjectCollection<IAppointmentLabel>, IAppointmentLabelStorage {
        public AppointmentLabel GetById(object id) { return this.OfType<AppointmentLabel>().FirstOrDefault(l => Equals(l.Id, id)); }
        public int Add(string displayName, string menuCaption) { return Add(null, displayName, menuCaption, Color.Empty); }
        public int Add(Color color, string displayName, string menuCaption) { return Add(null, displayName, menuCaption, color); }
        public int Add(string displayName, string menuCaption, Color labelColor) { return Add(null, displayName, menuCaption, labelColor); }
        public int Add(object id, string displayName, string menuCaption, Color labelColor) {
            AppointmentLabel label = (AppointmentLabel)CreateItem(id ?? ProvideDefaultId(), displayName, menuCaption);
            label.Color = labelColor;
            return Add(label);
        }
        protected internal override IAppointmentLabel CreateItemInstance(object id, string text, string menuCaption) { return new AppointmentLabel(id, Color.Empty, text, menuCaption); }
        /// <summary>The default labels, each with its own colour.</summary>
        protected internal override UserInterfaceObjectCollection<IAppointmentLabel> CreateDefaultContent() {
            AppointmentLabelCollection labels = new AppointmentLabelCollection();
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_None), string.Empty, Color.White);
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Important), string.Empty, Color.FromArgb(255, 194, 190));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Business), string.Empty, Color.FromArgb(168, 213, 255));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Personal), string.Empty, Color.FromArgb(193, 244, 156));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Vacation), string.Empty, Color.FromArgb(243, 228, 199));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_MustAttend), string.Empty, Color.FromArgb(244, 206, 147));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_TravelRequired), string.Empty, Color.FromArgb(199, 244, 255));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_NeedsPreparation), string.Empty, Color.FromArgb(207, 219, 152));
            labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_BirthDay), string.Empty, Color.FromArgb(224, 207, 233));
            foreach(AppointmentLabel label in labels.OfType<AppointmentLabel>()) label.MenuCaption = label.DisplayName;
            return labels;
        }
    }
    /// <summary>The statuses of a storage; a new collection is filled with one status per kind (but Custom) by LoadDefaults.</summary>
    public class AppointmentStatusCollection : UserInterfaceObjectCollection<IAppointmentStatus>, IAppointmentStatusStorage {
        public AppointmentStatus GetById(object id) { return this.OfType<AppointmentStatus>().FirstOrDefault(s => Equals(s.Id, id)); }
        public int Add(Color color, string displayName, string menuCaption) { return Add(null, AppointmentStatusType.Custom, displayName, menuCaption, color); }
        public int Add(AppointmentStatusType type, string displayName, string menuCaption, Color color) { return Add(null, type, displayName, menuCaption, color); }
        public int Add(object id, AppointmentStatusType type, string displayName, string menuCaption, Color color) {
            AppointmentStatus status = (AppointmentStatus)CreateItem(id ?? ProvideDefaultId(), displayName, menuCaption);
            status.Type = type;
            status.Color = color;
            return Add(status);
        }
        protected internal override IAppointmentStatus CreateItemInstance(object id, string text, string menuCaption) { return new AppointmentStatus(id, AppointmentStatusType.Custom, text, menuCaption); }
        /// <summary>The default statuses: free, tentative, busy, out of office and working elsewhere, each with its colour.</summary>
        protected internal override UserInterfaceObjectCollection<IAppointmentStatus> CreateDefaultContent() {
            AppointmentStatusCollection statuses = new AppointmentStatusCollection();
            AddDefault(statuses, AppointmentStatusType.Free, SchedulerStringId.UDAptLabel_Free, Color.White);
            AddDefault(statuses, AppointmentStatusType.Tentative, SchedulerStringId.UDAptLabel_Tentative, Color.FromArgb(217, 232, 255));
            AddDefault(statuses, AppointmentStatusType.Busy, SchedulerStringId.UDAptLabel_Busy, Color.FromArgb(78, 125, 201));
            AddDefault(statuses, AppointmentStatusType.OutOfOffice, SchedulerStringId.UDAptLabel_OutOfOffice, Color.FromArgb(128, 0, 128));
            AddDefault(statuses, AppointmentStatusType.WorkingElsewhere, SchedulerStringId.UDAptLabel_WorkingElsewhere, Color.FromArgb(255, 222, 173));
            return statuses;
        }
        static void AddDefault(AppointmentStatusCollection statuses, AppointmentStatusType type, SchedulerStringId textId, Color color) {
            string text = SchedulerLocalizer.GetString(textId);
            statuses.Add(type, text, text, color);
        }
    }
}

namespace DevExpress.XtraScheduler.Native {
    using DevExpress.Web.ASPxScheduler;
    /// <summary>Edits an appointment through a copy: ApplyChanges writes the copy back to the source (adding the source when new).</summary>
    public class AppointmentModificationControllerBase {
        /// <summary>
        /// These are fixed values in this stub: no time zone helper, appointment time zones off,
        /// resource sharing off and Sunday as the first day of the week. The library takes these
        /// settings from the scheduler control, and the form controller below overrides only two of
        /// them.
        /// </summary>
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
        /// <summary>
        /// Only the listed properties, the resource ids and the reminder are copied, so
        /// ApplyChanges writes back only these. The library's appointment copy also carries custom
        /// fields and recurrence info, which are lost on a round trip through this stub.
        /// </summary>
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
            // Each stored appointment's own Start and End are compared with the copy, so the
            // occurrences of a recurring series are never expanded. The library instead checks
            // conflicts against the occurrences that fall in the edited interval.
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
        /// <summary>
        /// This stub exposes only the subject, start, end and resource ids of the edited copy. The
        /// library's form controller also offers location, description, all-day, label and status
        /// for the form's editors.
        /// </summary>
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
    /// <summary>
    /// Here a container carries only the control. The library's appointment form container also
    /// gives the template the edited appointment and its save, cancel and delete handlers.
    /// </summary>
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
