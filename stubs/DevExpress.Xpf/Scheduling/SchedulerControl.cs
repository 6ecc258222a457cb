// Stand-in for the rest of the outside WPF scheduler assembly that the fragment 010 belongs to (DevExpress.Xpf.Scheduling): the
// scheduler control with its intervals, selection, items and controllers, compiled into the fragment's assembly. Plain state only:
// no templates, no drawing.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Scheduling.Input;
using DevExpress.Xpf.Scheduling.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Xpf.Scheduling {
    public partial class SchedulerControl : Control {
        readonly ViewCollection views = new ViewCollection();
        readonly AppointmentItemCollection appointmentItems = new AppointmentItemCollection();
        readonly ObservableCollection<AppointmentItem> selectedAppointments = new ObservableCollection<AppointmentItem>();
        int activeViewIndex = -1;
        DateTime start = DateTime.Today;
        DateTimeRange selectedInterval;
        WeekDays workDays = WeekDays.WorkDays;
        DayOfWeek firstDayOfWeek = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek;

        public SchedulerControl() {
            LimitInterval = new DateTimeRange(DateTime.MinValue, DateTime.MaxValue);
            InnerVisibleIntervals = new TimeIntervalCollection();
            StartChangedLocker = new Locker();
            AppointmentChangeHelper = new AppointmentItemChangeHelper(this);
            AppointmentSelectionController = new AppointmentSelectionController(this);
            CellSelectionController = new CellSelectionController(this);
            InplaceEditorController = new InplaceEditorController();
            AppointmentOperationHelper = new AppointmentItemOperationHelper(this);
            HitInfoBuilder = new SchedulerHitInfoBuilder();
            Commands = new SchedulerControlCommands(this);
            NewWindowAppointmentCache = new Dictionary<object, AppointmentItem>();
            views.CollectionChanged += (s, e) => {
                foreach(ViewBase view in views) view.Scheduler = this;
                if(activeViewIndex < 0 && views.Count > 0) ActiveViewIndex = 0;
            };
        }
        public ViewCollection Views { get { return views; } }
        public int ActiveViewIndex {
            get { return activeViewIndex; }
            set {
                if(activeViewIndex == value) return;
                activeViewIndex = value;
                ViewBase view = ActiveView;
                if(view != null) view.InitVisibleIntervalsInternal();
                ActiveViewChanged.Do(x => x(this, EventArgs.Empty));
            }
        }
        public ViewBase ActiveView { get { return activeViewIndex >= 0 && activeViewIndex < views.Count ? views[activeViewIndex] : null; } }
        public event EventHandler ActiveViewChanged;

        public DateTime Start {
            get { return start; }
            set {
                if(start == value) return;
                start = value;
                if(ActiveView != null) StartChangedLocker.DoLockedActionIfNotLocked(() => ActiveView.OnStartChanged(value));
            }
        }
        internal Locker StartChangedLocker { get; private set; }
        public DateTimeRange LimitInterval { get; set; }
        public bool IsCustomLimitInterval { get { return LimitInterval.Start != DateTime.MinValue || LimitInterval.End != DateTime.MaxValue; } }
        public DateTimeRange SelectedInterval { get { return selectedInterval; } set { selectedInterval = value; } }
        public ResourceItem SelectedResource { get; set; }
        public SchedulerGroupType GroupType { get; set; }
        public WeekDays WorkDays {
            get { return workDays; }
            set { if(workDays != value) { workDays = value; WorkDaysChanged.Do(x => x(this, EventArgs.Empty)); } }
        }
        public event EventHandler WorkDaysChanged;
        public DayOfWeek FirstDayOfWeek {
            get { return firstDayOfWeek; }
            set { if(firstDayOfWeek != value) { firstDayOfWeek = value; FirstDayOfWeekChanged.Do(x => x(this, EventArgs.Empty)); } }
        }
        public event EventHandler FirstDayOfWeekChanged;
        /// <summary>The client's time zone is the machine's: the scheduler's clock is the local clock.</summary>
        public DateTime GetClientTime() { return DateTime.Now; }

        public IList<TimeInterval> VisibleIntervals { get { return InnerVisibleIntervals; } }
        internal TimeIntervalCollection InnerVisibleIntervals { get; set; }
        public AppointmentItemCollection AppointmentItems { get { return appointmentItems; } }
        public IList<AppointmentItem> SelectedAppointments { get { return selectedAppointments; } }
        public object DataSource { get; set; }
        internal Dictionary<object, AppointmentItem> NewWindowAppointmentCache { get; private set; }
        internal AppointmentItemChangeHelper AppointmentChangeHelper { get; private set; }
        internal AppointmentSelectionController AppointmentSelectionController { get; private set; }
        internal CellSelectionController CellSelectionController { get; private set; }
        internal InplaceEditorController InplaceEditorController { get; private set; }
        internal AppointmentItemOperationHelper AppointmentOperationHelper { get; private set; }
        internal SchedulerHitInfoBuilder HitInfoBuilder { get; private set; }
        public SchedulerControlCommands Commands { get; private set; }

        /// <summary>A range the user may act on: inside the limit interval.</summary>
        public bool CheckValidRange(DateTimeRange range) {
            DateTimeRange limit = LimitInterval;
            return range.Start >= limit.Start && range.End <= limit.End;
        }
        internal DateTimeRange CreateShiftedSelectedInterval(TimeSpan offset) {
            DateTimeRange selection = SelectedInterval;
            return new DateTimeRange(selection.Start + offset, selection.End + offset);
        }
        public event EventHandler<AppointmentItemCancelEventArgs> BeforeAppointmentItemDelete;
        internal void RaiseBeforeAppointmentItemDelete(AppointmentItemCancelEventArgs e) {
            BeforeAppointmentItemDelete.Do(x => x(this, e));
        }
        public event EventHandler<SchedulerChangeActionsEventArgs> ChangesApplied;
        internal void ApplyChangesCore(SchedulerChangeActions actions) {
            ChangesApplied.Do(x => x(this, new SchedulerChangeActionsEventArgs(actions)));
        }
        internal void ShowInplaceEditor() {
            AppointmentItem appointment = SelectedAppointments.FirstOrDefault();
            if(appointment != null) InplaceEditorController.Open(appointment);
        }
        internal ContextMenuType? LastContextMenuType { get; private set; }
        internal void CalculateContextMenu(SchedulerHitTestType hitTestType) {
            LastContextMenuType = hitTestType == SchedulerHitTestType.Appointment ? ContextMenuType.AppointmentContextMenu : ContextMenuType.CellContextMenu;
        }
        ContextMenu dragContextMenu;
        internal ContextMenu GetDragContextMenu() {
            return dragContextMenu ?? (dragContextMenu = new ContextMenu { PlacementTarget = this });
        }
        internal void SchedulerRootCaptureMouse() { CaptureMouse(); }
        internal void SchedulerRootReleaseMouseCapture() { ReleaseMouseCapture(); }
    }

    public class ViewCollection : ObservableCollection<ViewBase> {
        public int FindIndex(Predicate<ViewBase> match) {
            for(int i = 0; i < Count; i++) if(match(this[i])) return i;
            return -1;
        }
    }

    public class SchedulerChangeActionsEventArgs : EventArgs {
        public SchedulerChangeActionsEventArgs(SchedulerChangeActions actions) { Actions = actions; }
        public SchedulerChangeActions Actions { get; private set; }
    }

    /// <summary>The commands that the mouse handler runs on a double click: open the appointment form for the selection.</summary>
    public class SchedulerControlCommands {
        readonly SchedulerControl scheduler;
        public SchedulerControlCommands(SchedulerControl scheduler) {
            this.scheduler = scheduler;
            ShowAppointmentWindowCommand = new DelegateCommand(() => AppointmentWindowRequested.Do(x => x(scheduler, EventArgs.Empty)), () => scheduler.SelectedAppointments.Count > 0);
            ShowNewAppointmentWindowCommand = new DelegateCommand(() => NewAppointmentWindowRequested.Do(x => x(scheduler, EventArgs.Empty)), () => !scheduler.SelectedInterval.IsEmpty);
        }
        public event EventHandler AppointmentWindowRequested;
        public event EventHandler NewAppointmentWindowRequested;
        public ICommand ShowAppointmentWindowCommand { get; private set; }
        public ICommand ShowNewAppointmentWindowCommand { get; private set; }
    }

    public class AppointmentItem : FrameworkContentElement {
        public AppointmentItem() { ResourceIds = new List<object>(); Type = AppointmentType.Normal; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public TimeInterval Interval { get { return new TimeInterval(Start, End); } }
        public string Subject { get; set; }
        public object Id { get; set; }
        public object ResourceId { get; set; }
        public IList ResourceIds { get; set; }
        public AppointmentType Type { get; set; }
        public bool IsRecurring { get { return Type != AppointmentType.Normal; } }
        public object SourceObject { get; set; }
        public object ActualMappings { get; set; }
    }

    public class AppointmentItemCollection : ObservableCollection<AppointmentItem> {
        /// <summary>True when the items come from a data source rather than being added by code.</summary>
        public bool IsBound { get; set; }
    }

    public class ResourceItem : FrameworkContentElement {
        public object Id { get; set; }
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
    }

    public static class ResourceItemEmpty {
        public static readonly ResourceItem Resource = new ResourceItem { Caption = string.Empty };
    }

    public class ResourceItemCollection : ObservableCollection<ResourceItem> {
        /// <summary>True when one of the ids is the id of one of the resources.</summary>
        internal static bool InternalAreResourceIdsCollectionsIntersect(IEnumerable resourceIds, IEnumerable<ResourceItem> resources) {
            if(resourceIds == null || resources == null) return false;
            List<object> ids = resources.Select(x => x.Id).ToList();
            foreach(object id in resourceIds)
                if(ids.Any(x => object.Equals(x, id))) return true;
            return false;
        }
    }

    public class AppointmentItemEventArgs : EventArgs {
        protected AppointmentItemEventArgs() { }
        public AppointmentItemEventArgs(AppointmentItem appointment) { Appointment = appointment; }
        public AppointmentItem Appointment { get; private set; }
    }
    public class AppointmentItemCancelEventArgs : AppointmentItemEventArgs {
        public AppointmentItemCancelEventArgs(AppointmentItem appointment) : base(appointment) { }
        public bool Cancel { get; set; }
    }

    public enum ContextMenuType { CellContextMenu, AppointmentContextMenu, DragContextMenu }

    /// <summary>The data source that binds appointments to a list of objects.</summary>
    public partial class DataSource {
        public DataSource() { AppointmentSourceObjectManager = new AppointmentSourceObjectManager(); }
        public AppointmentSourceObjectManager AppointmentSourceObjectManager { get; private set; }
    }
    public class AppointmentSourceObjectManager {
        public AppointmentSourceObjectManager() { Source = new ArrayList(); ActualMappings = new Dictionary<string, string>(); }
        public IList Source { get; set; }
        public object ActualMappings { get; set; }
        public Func<object> CreateSourceObject { get; set; }
        public void AssignSourceObject(AppointmentItem appointment) {
            appointment.SourceObject = CreateSourceObject != null ? CreateSourceObject() : new Dictionary<string, object>();
        }
        public void InsertToSource(object sourceObject, int index) { Source.Insert(Math.Min(index, Source.Count), sourceObject); }
        public void RemoveFromSource(object sourceObject) { Source.Remove(sourceObject); }
        public AppointmentItem CreateObjectItemCore() {
            AppointmentItem item = new AppointmentItem { ActualMappings = ActualMappings };
            AssignSourceObject(item);
            return item;
        }
    }
}
