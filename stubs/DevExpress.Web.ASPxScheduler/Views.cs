// Stand-in for the web scheduler's view base and callback-command plumbing that fragment 004's views and commands derive from:
// a view's options, styles, templates, visible interval and resources; command lookup by id; forms opened and closed by commands.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The base of the web scheduler's views (day, week, month, timeline, agenda): their options, styles and templates.</summary>
    public partial class SchedulerViewBase : StateManager {
        InnerSchedulerViewBase innerView;
        ASPxSchedulerStylesBase styles;
        SchedulerTemplates templates;
        AppointmentDisplayOptions appointmentDisplayOptions;
        AspLayoutContextBase layoutContext;
        public SchedulerViewBase(ASPxScheduler control) {
            Control = control;
            ResourcesPerPage = 0;
            ShowMoreButtons = true;
            NavigationButtonAppointmentSearchInterval = TimeSpan.FromDays(1);
            Initialize();
        }
        public ASPxScheduler Control { get; private set; }
        public virtual SchedulerViewType Type { get { return SchedulerViewType.Day; } }
        protected virtual int DefaultViewSelectorItemAdaptivePriority { get { return 0; } }
        public bool Enabled { get; set; } = true;
        public virtual string MoreButtonHTML { get; set; }
        public TimeSpan NavigationButtonAppointmentSearchInterval { get; set; }
        public NavigationButtonVisibility NavigationButtonVisibility { get; set; }
        /// <summary>How many resources a page shows (0: all).</summary>
        public int ResourcesPerPage { get; set; }
        public bool ShowMoreButtons { get; set; }
        public SchedulerGroupType GroupType { get; set; }
        public InnerSchedulerViewBase InnerView {
            get {
                if(innerView == null) {
                    innerView = CreateInnerView();
                    innerView.Type = Type;
                    innerView.DisplayName = XtraScheduler.Native.ViewDisplayNames.Get(Type);
                }
                innerView.Enabled = Enabled;
                return innerView;
            }
        }
        public ASPxSchedulerStylesBase InnerStyles { get { if(styles == null) styles = CreateStyles(); return styles; } }
        public ASPxSchedulerStylesBase Styles { get { return InnerStyles; } }
        string shortDisplayName, menuCaption;
        /// <summary>The view's name (the go-to-date dialog's caption).</summary>
        public string DisplayName { get { return InnerView.DisplayName; } set { InnerView.DisplayName = value; } }
        /// <summary>The view's name in the view selector (its display name unless set).</summary>
        public string ShortDisplayName { get { return shortDisplayName ?? DisplayName; } set { shortDisplayName = value; } }
        /// <summary>The view's caption in the context menu (its display name unless set).</summary>
        public string MenuCaption { get { return menuCaption ?? DisplayName; } set { menuCaption = value; } }
        public SchedulerTemplates InnerTemplates { get { if(templates == null) templates = CreateTemplates(); return templates; } }
        public AppointmentDisplayOptions AppointmentDisplayOptionsInternal {
            get { if(appointmentDisplayOptions == null) appointmentDisplayOptions = CreateAppointmentDisplayOptionsCore(); return appointmentDisplayOptions; }
        }
        protected AspLayoutContextBase LayoutContext { get { if(layoutContext == null) layoutContext = CreateLayoutContext(); return layoutContext; } }
        /// <summary>The resources shown: the storage's visible ones, the first page of them when ResourcesPerPage is set.</summary>
        public ResourceBaseCollection VisibleResources {
            get {
                ResourceBaseCollection result = new ResourceBaseCollection();
                if(Control == null || !CanShowResources()) return result;
                IEnumerable<Resource> resources = Control.Storage.GetVisibleResources(true);
                result.AddRange(ResourcesPerPage > 0 ? resources.Take(ResourcesPerPage) : resources);
                return result;
            }
        }
        public bool CanShowResources() { return GroupType != SchedulerGroupType.None; }
        /// <summary>The appointments of the view's visible interval.</summary>
        public AppointmentBaseCollection GetAppointments() {
            return Control == null ? new AppointmentBaseCollection() : Control.Storage.GetAppointments(GetVisibleInterval(Control.Start), false);
        }
        /// <summary>The days the view shows from a start date (the day view: that day).</summary>
        public virtual TimeInterval GetVisibleInterval(DateTime start) { return new TimeInterval(start.Date, start.Date.AddDays(1)); }
        protected internal virtual InnerSchedulerViewBase CreateInnerView() { return new InnerSchedulerViewBase(); }
        protected internal virtual Internal.ViewFactoryHelper CreateFactoryHelper() { return null; }
        protected internal virtual ASPxSchedulerStylesBase CreateStyles() { return new ASPxSchedulerStylesBase(Control); }
        protected internal virtual SchedulerTemplates CreateTemplates() { return new SchedulerTemplates(); }
        protected virtual AspLayoutContextBase CreateLayoutContext() { return null; }
        protected internal virtual AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() { return new AppointmentDisplayOptions(); }
        public virtual void Assign(SchedulerViewBase source) {
            if(source == null) return;
            Enabled = source.Enabled;
            MoreButtonHTML = source.MoreButtonHTML;
            NavigationButtonAppointmentSearchInterval = source.NavigationButtonAppointmentSearchInterval;
            NavigationButtonVisibility = source.NavigationButtonVisibility;
            ResourcesPerPage = source.ResourcesPerPage;
            ShowMoreButtons = source.ShowMoreButtons;
            GroupType = source.GroupType;
        }
        protected internal virtual void Initialize() { }
        protected internal virtual void Reset() {
            ResourcesPerPage = 0;
            ShowMoreButtons = true;
            MoreButtonHTML = null;
        }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>What the client asked for: a command id and its parameters.</summary>
    public class CallbackCommandInfoBase {
        public CallbackCommandInfoBase(string id, string parameters) { Id = id; Parameters = parameters; }
        public string Id { get; private set; }
        public string Parameters { get; set; }
    }
    public class SchedulerCallbackCommandCollection : List<ISchedulerCallbackCommand> { }
    /// <summary>Finds the callback command of an id among the commands the manager makes (once); ids starting "CUSTOM" are the host's.</summary>
    public class SchedulerCallbackCommandManagerBase : ISchedulerCallbackCommandManager {
        SchedulerCallbackCommandCollection commands;
        public SchedulerCallbackCommandCollection Commands { get { if(commands == null) commands = CreateCallbackCommands(); return commands; } }
        protected internal virtual SchedulerCallbackCommandCollection CreateCallbackCommands() { return new SchedulerCallbackCommandCollection(); }
        protected internal virtual ISchedulerCallbackCommand LookupCallbackCommand(CallbackCommandInfoBase commandInfo) {
            return Commands.Find(c => string.Equals(c.Id, commandInfo.Id));
        }
        public ISchedulerCallbackCommand GetCallbackCommand(CallbackCommandInfoBase commandInfo) { return commandInfo == null ? null : LookupCallbackCommand(commandInfo); }
        public bool IsCustomCommand(CallbackCommandInfoBase commandInfo) { return commandInfo != null && commandInfo.Id != null && commandInfo.Id.StartsWith("CUSTOM", StringComparison.Ordinal); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The scheduler's commands: the forms' and reminders' commands of the fragment.</summary>
    public class ASPxSchedulerCallbackCommandManager : SchedulerCallbackCommandManagerBase {
        readonly ASPxScheduler control;
        public ASPxSchedulerCallbackCommandManager(ASPxScheduler control) { this.control = control; }
        protected internal override SchedulerCallbackCommandCollection CreateCallbackCommands() {
            return new SchedulerCallbackCommandCollection {
                new GotoDateFormCallbackCommand(control), new GotoDateCancelCallbackCommand(control), new GotoDateCallbackCommand(control),
                new RecurrentAppointmentEditCallbackCommand(control), new RecurrentAppointmentEditCancelCallbackCommand(control),
                new RecurrentAppointmentDeleteCallbackCommand(control), new RecurrentAppointmentDeleteCancelCallbackCommand(control),
                new ProcessRemindersCallbackCommand(control), new CloseRemindersFormCallbackCommand(control),
                new DismissReminderCallbackCommand(control), new DismissAllRemindersCallbackCommand(control),
                new SnoozeReminderCallbackCommand(control), new SnoozeAllRemindersCallbackCommand(control),
                new NewAppointmentViaInplaceEditor(control)
            };
        }
    }
    /// <summary>A stable id of a reminder that the client knows it by: its appointment's client id.</summary>
    public class ReminderClientId : IEquatable<ReminderClientId> {
        readonly string id;
        public ReminderClientId(XtraScheduler.Reminder reminder) { id = reminder == null ? string.Empty : AppointmentSearchHelper.GetAppointmentClientId(reminder.Appointment); }
        public ReminderClientId(string id) { this.id = id ?? string.Empty; }
        public bool Equals(ReminderClientId other) { return other != null && other.id == id; }
        public override bool Equals(object obj) { return Equals(obj as ReminderClientId); }
        public override int GetHashCode() { return id.GetHashCode(); }
        public override string ToString() { return id; }
    }
}

namespace DevExpress.Web.ASPxScheduler {
    public interface ISchedulerCallbackCommand {
        string Id { get; }
        void Execute(string parameters);
    }
    /// <summary>A command posted from a form (its controls are found under the form's id); closes the form unless told not to.</summary>
    public class SchedulerFormCallbackCommand : Internal.SchedulerCallbackCommand {
        public SchedulerFormCallbackCommand(ASPxScheduler control) : base(control) { }
        protected internal virtual SchedulerFormVisibility FormVisibility { get { return SchedulerFormVisibility.PopupWindow; } }
        protected virtual string FormId { get { return string.Empty; } }
        protected internal virtual bool CanCloseForm { get; set; } = true;
        /// <summary>The control of that id inside the open form.</summary>
        public Control FindControl(string id) {
            Control form = XtraScheduler.FindControlHelper.LookupControlRecursive(Control, FormId);
            return XtraScheduler.FindControlHelper.LookupControlRecursive(form ?? Control, id);
        }
        protected internal override void FinalizeExecute() {
            if(CanCloseForm) Control.ActiveFormType = Internal.SchedulerFormType.None;
            base.FinalizeExecute();
        }
    }
    /// <summary>Closes a form without applying it.</summary>
    public class SchedulerFormCloseCallbackCommand : Internal.SchedulerCallbackCommand {
        public SchedulerFormCloseCallbackCommand(ASPxScheduler control) : base(control) { }
        protected internal virtual SchedulerFormVisibility FormVisibility { get { return SchedulerFormVisibility.PopupWindow; } }
        protected virtual string FormId { get { return string.Empty; } }
        protected internal override void ExecuteCore() { Control.ActiveFormType = Internal.SchedulerFormType.None; }
    }
}
