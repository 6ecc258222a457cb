// Stand-in for the web scheduler's in-place editor commands (save the new appointment, or open it in the full edit form) and the
// command manager that serves them, which fragment 053's Bootstrap scheduler derives from (written from those callers).
using System;
using System.Collections.Generic;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The scheduler's commands, with the in-place editor's two commands.</summary>
    public class SchedulerCallbackCommandManager : ASPxSchedulerCallbackCommandManager {
        public SchedulerCallbackCommandManager(ASPxScheduler control) : base(control) { Control = control; }
        protected ASPxScheduler Control { get; private set; }
        protected virtual AppointmentInplaceEditorEditFormCallbackCommand CreateAppointmentInplaceEditorEditFormCallbackCommand() { return new AppointmentInplaceEditorEditFormCallbackCommand(Control); }
        protected virtual AppointmentInplaceEditorSaveCallbackCommand CreateAppointmentInplaceEditorSaveCallbackCommand() { return new AppointmentInplaceEditorSaveCallbackCommand(Control); }
        protected internal override SchedulerCallbackCommandCollection CreateCallbackCommands() {
            SchedulerCallbackCommandCollection result = base.CreateCallbackCommands();
            result.Add(CreateAppointmentInplaceEditorEditFormCallbackCommand());
            result.Add(CreateAppointmentInplaceEditorSaveCallbackCommand());
            return result;
        }
    }
    /// <summary>A command of the in-place editor: it puts the editor's times (the selection unless told otherwise) and resources
    /// into the edited appointment (a new one when none is edited).</summary>
    public abstract class AppointmentInplaceEditorCallbackCommandBase : SchedulerFormCallbackCommand {
        protected AppointmentInplaceEditorCallbackCommandBase(ASPxScheduler control) : base(control) { ResourceIds = new List<object>(); }
        protected override string FormId { get { return "inplaceEditor"; } }
        public virtual DateTime Start { get { return Control.Selection.Interval.Start; } }
        public virtual DateTime End { get { return Control.Selection.Interval.End; } }
        protected List<object> ResourceIds { get; private set; }
        protected AppointmentFormController Controller { get { return Control.AppointmentFormController; } }
        /// <summary>Reads what the editor holds besides the times (the selected resource here).</summary>
        protected internal virtual void ParseBehindAppointmentData() {
            Resource resource = Control.Selection.Resource;
            if(resource != null && resource != ResourceBase.Empty) ResourceIds.Add(resource.Id);
        }
        /// <summary>Writes the editor's values into the controller (the times only here).</summary>
        protected internal virtual void AssignControllerValues() { }
        protected internal override void ExecuteCore() {
            if(Control.GetEditedAppointment() == null) {
                Appointment apt = Control.Storage.CreateAppointment(AppointmentType.Normal);
                Control.SetEditableAppointment(apt);
                Controller.IsNewAppointment = true;
            }
            ParseBehindAppointmentData();
            Controller.Start = Start;
            Controller.End = End;
            if(ResourceIds.Count > 0) Controller.EditedAppointmentCopy.ResourceId = ResourceIds[0];
            AssignControllerValues();
            ExecuteCommandCore();
        }
        protected abstract void ExecuteCommandCore();
    }
    /// <summary>Saves the appointment of the in-place editor and closes it.</summary>
    public class AppointmentInplaceEditorSaveCallbackCommand : AppointmentInplaceEditorCallbackCommandBase {
        public AppointmentInplaceEditorSaveCallbackCommand(ASPxScheduler control) : base(control) { }
        public override string Id { get { return "INPLACESAVE"; } }
        protected override void ExecuteCommandCore() {
            Controller.ApplyChanges();
            Control.SetEditableAppointment(null);
        }
    }
    /// <summary>Opens the appointment of the in-place editor in the full edit form.</summary>
    public class AppointmentInplaceEditorEditFormCallbackCommand : AppointmentInplaceEditorCallbackCommandBase {
        public AppointmentInplaceEditorEditFormCallbackCommand(ASPxScheduler control) : base(control) { CanCloseForm = false; }
        public override string Id { get { return "INPLACEEDITFORM"; } }
        protected override void ExecuteCommandCore() { Control.ShowForm(SchedulerFormType.Appointment); }
    }
}
