// Stand-in for the outside WPF scheduler's mouse input (DevExpress.Xpf.Scheduling.Input): the input-state bases and the default,
// cell-selection and external-drag states, hit infos, keyboard/mouse services, office auto-scroll and the drag/resize controllers
// that the fragment's mouse handler switches between; compiled into the fragment 010's assembly.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Threading;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Scheduling.Internal;
using DevExpress.Xpf.Scheduling.Visual;
using DevExpress.XtraScheduler;

// The hit-test kinds and the attached hit-test marker live in the scheduler's root namespace, where the input code (inside it) and
// the typed styles (which import it) both see them.
namespace DevExpress.Xpf.Scheduling {
    [Flags]
    public enum SchedulerHitTestType { None = 0, Appointment = 1, Cell = 2, AllDayArea = 4, DayHeader = 8, ResourceHeader = 16, TimeRuler = 32, AnyScheduler = Appointment | Cell | AllDayArea | DayHeader | ResourceHeader | TimeRuler }

    /// <summary>Marks elements of the scheduler's template with the kind of hit they stand for.</summary>
    public static class HitTestBehavior {
        public static readonly DependencyProperty HitTestTypeProperty = DependencyProperty.RegisterAttached("HitTestType", typeof(SchedulerHitTestType?), typeof(HitTestBehavior), new PropertyMetadata(null));
        public static SchedulerHitTestType? GetHitTestType(DependencyObject d) { return (SchedulerHitTestType?)d.GetValue(HitTestTypeProperty); }
        public static void SetHitTestType(DependencyObject d, SchedulerHitTestType? value) { d.SetValue(HitTestTypeProperty, value); }
    }
}

namespace DevExpress.Xpf.Scheduling.Input {
    public enum ResizedSide { AtStartTime, AtEndTime }
    public enum SchedulerMouseEventType { MouseDown, MouseUp, MouseMove, DragEnter, DragOver, DragLeave, DragDrop }
    public enum AppointmentDragStateMode { None, Initialize, Do, Cancel }

    public interface ISelectableInterval {
        DateTimeRange Interval { get; }
        ResourceItem Resource { get; }
        bool IsSelected { get; }
    }

    public interface ISchedulerHitInfo {
        Point HitPoint { get; }
        SchedulerHitTestType HitTestType { get; }
        FrameworkElement Element { get; }
        ISelectableInterval ViewModel { get; }
    }

    public class SchedulerHitInfo : ISchedulerHitInfo {
        public SchedulerHitInfo(Point hitPoint, SchedulerHitTestType hitTestType, FrameworkElement element, ISelectableInterval viewModel) {
            HitPoint = hitPoint; HitTestType = hitTestType; Element = element; ViewModel = viewModel;
        }
        public Point HitPoint { get; private set; }
        public SchedulerHitTestType HitTestType { get; private set; }
        public FrameworkElement Element { get; private set; }
        public ISelectableInterval ViewModel { get; private set; }
    }

    public class SchedulerHitInfoCollection : List<ISchedulerHitInfo> {
        /// <summary>The first hit whose type is one of the given flags.</summary>
        public ISchedulerHitInfo FindHitInfo(SchedulerHitTestType types) {
            return this.FirstOrDefault(x => (x.HitTestType & types) != 0);
        }
    }


    public interface IResizableAppointment {
        bool IsMouseOverLeftArea();
        bool IsMouseOverRightArea();
        bool IsMouseOverTopArea();
        bool IsMouseOverBottomArea();
    }

    public interface IKeyboardService { bool IsKeyDown(Key key); }
    public class DefaultKeyboardService : IKeyboardService {
        public bool IsKeyDown(Key key) { return Keyboard.IsKeyDown(key); }
    }
    public interface IMouseButtonStateService { MouseButtonState LeftButton { get; } MouseButtonState RightButton { get; } }
    public class DefaultMouseButtonStateService : IMouseButtonStateService {
        public MouseButtonState LeftButton { get { return Mouse.LeftButton; } }
        public MouseButtonState RightButton { get { return Mouse.RightButton; } }
    }

    public abstract class SchedulerMouseInputState {
        readonly SchedulerMouseInputHandler mouseHandler;
        protected SchedulerMouseInputState(SchedulerMouseInputHandler mouseHandler) {
            Guard(mouseHandler);
            this.mouseHandler = mouseHandler;
        }
        static void Guard(SchedulerMouseInputHandler mouseHandler) { DevExpress.Utils.Guard.ArgumentNotNull(mouseHandler, "mouseHandler"); }
        public SchedulerMouseInputHandler MouseHandler { get { return mouseHandler; } }
        public SchedulerControl Scheduler { get { return mouseHandler.Scheduler; } }
        internal ISchedulerHitInfo CurrentHitInfo { get { return mouseHandler.CurrentHitInfo; } }
        internal ISchedulerHitInfo LayoutHitInfo { get { return mouseHandler.CurrentLayoutHitInfo; } }
        public virtual bool AutoScrollEnabled { get { return false; } }
        public virtual void Start() { }
        public virtual void Finish() { }
        public virtual void OnCancelState() { }
        public virtual void OnMouseDown(MouseEventArgs e) { }
        public virtual void OnMouseMove(MouseEventArgs e) { }
        public virtual void OnMouseUp(MouseEventArgs e) { }
        public virtual void OnMouseWheel(MouseWheelEventArgs e) { }
        public virtual void OnDragEnter(DragEventArgs e) { }
        public virtual void OnDragOver(DragEventArgs e) { }
        public virtual void OnDragLeave(DragEventArgs e) { }
        public virtual void OnDragDrop(DragEventArgs e) { }
        public virtual void OnQueryContinueDrag(QueryContinueDragEventArgs e) { }
    }

    public class SchedulerDefaultMouseInputState : SchedulerMouseInputState {
        public SchedulerDefaultMouseInputState(SchedulerMouseInputHandler mouseHandler) : base(mouseHandler) { }
    }

    /// <summary>Selects the cells between the pressed cell and the cell under the mouse.</summary>
    public class CellSelectionMouseInputState : SchedulerMouseInputState {
        public CellSelectionMouseInputState(SchedulerMouseInputHandler mouseHandler) : base(mouseHandler) { }
        public override bool AutoScrollEnabled { get { return true; } }
        public override void Start() { Select(false); }
        public override void OnMouseMove(MouseEventArgs e) { Select(true); }
        void Select(bool extend) {
            ISchedulerHitInfo hit = CurrentHitInfo;
            if(hit == null || hit.ViewModel == null || hit.ViewModel.Interval.IsEmpty) return;
            if(extend) Scheduler.CellSelectionController.ContinueSelection(hit.ViewModel.Interval, false);
            else Scheduler.CellSelectionController.SetSelection(hit.ViewModel.Interval, hit.ViewModel.Resource);
        }
    }

    public abstract class AppointmentDragResizeMouseInputStateBase : SchedulerMouseInputState {
        const double MinDragDistance = 4;
        protected AppointmentDragResizeMouseInputStateBase(SchedulerMouseInputHandler mouseHandler) : base(mouseHandler) { }
        public override bool AutoScrollEnabled { get { return true; } }
        protected internal AppointmentDragStateMode DragStateMode { get; set; }
        protected bool IsInitialized { get { return DragStateMode == AppointmentDragStateMode.Initialize; } }
        public override void Start() {
            DragStateMode = AppointmentDragStateMode.None;
            StartCore();
        }
        protected abstract void StartCore();
        /// <summary>A drag or a resize starts once the mouse has left a small square around the pressed point.</summary>
        protected bool CanInternalStartDragResizeByPosition(Point pressedPoint) {
            Point current = MouseHandler.CurrentMousePosition;
            return Math.Abs(current.X - pressedPoint.X) >= MinDragDistance || Math.Abs(current.Y - pressedPoint.Y) >= MinDragDistance;
        }
    }

    public abstract class AppointmentDragMouseInputStateBase : AppointmentDragResizeMouseInputStateBase {
        protected AppointmentDragMouseInputStateBase(SchedulerMouseInputHandler mouseHandler, DragDropEffects allowedEffects, DragDropKeyStates startKeyStates) : base(mouseHandler) {
            AllowedEffects = allowedEffects;
            CurrentKeyStates = startKeyStates;
        }
        internal AppointmentDragController Controller { get; set; }
        protected bool HasController { get { return Controller != null; } }
        protected DragDropEffects AllowedEffects { get; private set; }
        protected DragDropKeyStates CurrentKeyStates { get; set; }
        protected DragDropEffects ActualEffects { get { return CreateActualEffects(); } }
        protected DragDropEffects LastDragEffects { get; set; }
        public bool ShowDropContextMenu { get; set; }
        protected abstract DragDropEffects CreateActualEffects();
        protected abstract DragDropEffects ContinueDrag();
        protected abstract void ControllerFinish();
        public override void OnDragOver(DragEventArgs e) {
            CurrentKeyStates = e.KeyStates;
            if(DragStateMode != AppointmentDragStateMode.Do) return;
            LastDragEffects = ContinueDrag();
            e.Effects = LastDragEffects;
        }
        public override void OnDragDrop(DragEventArgs e) {
            if(!HasController || DragStateMode != AppointmentDragStateMode.Do) return;
            if(ShowDropContextMenu) {
                MouseHandler.CacheDragController(Controller);
                MouseHandler.OpenAppointmentDragContextMenu();
            } else
                ControllerFinish();
            DragStateMode = AppointmentDragStateMode.Cancel;
        }
        public override void OnDragLeave(DragEventArgs e) {
            if(HasController) Controller.Cancel();
        }
        internal void ContinueDragForOfficeScroll() {
            if(DragStateMode == AppointmentDragStateMode.Do) LastDragEffects = ContinueDrag();
        }
    }

    /// <summary>Drags appointments that come from outside the scheduler (a list of appointment items in the data object).</summary>
    public class ExternalAppointmentDragMouseInputState : AppointmentDragMouseInputStateBase {
        IDataObject data;
        public ExternalAppointmentDragMouseInputState(SchedulerMouseInputHandler mouseHandler, IDataObject data, DragDropEffects allowedEffects, DragDropKeyStates startKeyStates)
            : base(mouseHandler, allowedEffects, startKeyStates) {
            this.data = data;
        }
        public IDataObject Data { get { return data; } }
        public void ChangeData(IDataObject data) { this.data = data; }
        IEnumerable<AppointmentItem> Appointments { get { return data == null ? null : data.GetData(typeof(IEnumerable<AppointmentItem>)) as IEnumerable<AppointmentItem>; } }
        protected override void StartCore() {
            if(Appointments == null) return;
            Controller = Scheduler.ActiveView.CreateDragController();
            Controller.InternalInit(Scheduler, Appointments.FirstOrDefault(), LayoutHitInfo, ActualEffects, AllowedEffects);
            DragStateMode = AppointmentDragStateMode.Do;
        }
        protected override DragDropEffects CreateActualEffects() { return AllowedEffects & DragDropEffects.Move; }
        protected override DragDropEffects ContinueDrag() { return HasController ? Controller.ContinueInternalDrag(LayoutHitInfo, ActualEffects) : DragDropEffects.None; }
        protected override void ControllerFinish() {
            if(!HasController) return;
            foreach(AppointmentItem appointment in Appointments.Skip(1)) Controller.AddDragged(appointment);
            Controller.InternalFinish();
        }
    }

    public enum Direction { Left, Right, Up, Down }
    public enum OfficeScrollChangeMode { Line, Pixel }

    public class OfficeScrollHotZoneInfo {
        public OfficeScrollHotZoneInfo(Direction direction, double hotZoneSize, OfficeScrollChangeMode type) { Direction = direction; HotZoneSize = hotZoneSize; Type = type; }
        public Direction Direction { get; private set; }
        public double HotZoneSize { get; private set; }
        public OfficeScrollChangeMode Type { get; private set; }
        public bool IsSuspended { get; set; }
        /// <summary>The scroll step: the deeper in the zone, the larger; none when the viewer already stands at that edge.</summary>
        public double Offset { get; private set; }
        public void Update(double speedFactor, bool isAtEdge) {
            IsSuspended = isAtEdge;
            double sign = Direction == Direction.Left || Direction == Direction.Up ? -1 : 1;
            Offset = isAtEdge ? 0 : sign * speedFactor;
        }
    }

    /// <summary>Scrolls a scroll viewer while the mouse stays in one of its hot zones.</summary>
    public class OfficeScroller {
        readonly DispatcherTimer timer;
        SchedulerScrollViewer viewer;
        OfficeScrollHotZoneInfo info;
        public OfficeScroller() {
            timer = new DispatcherTimer { Interval = TimeSpan.FromMilliseconds(50) };
            timer.Tick += (s, e) => ScrollStep();
        }
        public bool IsEmpty { get { return viewer == null || info == null; } }
        public bool IsActive { get { return !IsEmpty && !info.IsSuspended && info.Offset != 0; } }
        public void Initialize(SchedulerScrollViewer viewer, OfficeScrollHotZoneInfo info) { this.viewer = viewer; this.info = info; }
        public void Clear() { Stop(); viewer = null; info = null; }
        public void Start() { if(IsActive) timer.Start(); }
        public void Stop() { timer.Stop(); }
        void ScrollStep() {
            if(!IsActive) { Stop(); return; }
            double step = info.Type == OfficeScrollChangeMode.Line ? Math.Sign(info.Offset) * 16 : info.Offset;
            if(info.Direction == Direction.Left || info.Direction == Direction.Right)
                viewer.ScrollToHorizontalOffset(viewer.HorizontalOffset + step);
            else
                viewer.ScrollToVerticalOffset(viewer.VerticalOffset + step);
        }
    }
}

namespace DevExpress.Xpf.Scheduling.Internal {
    public class DateTimeRangeResource {
        public DateTimeRangeResource(DateTimeRange interval, ResourceItem resource) { Interval = interval; Resource = resource; }
        public DateTimeRange Interval { get; private set; }
        public ResourceItem Resource { get; private set; }
    }

    public interface IAppointmentFilter { bool Calculate(AppointmentItem appointment); }

    public class AppointmentDragResizeViewModel {
        public AppointmentDragResizeViewModel(SchedulerControl scheduler, AppointmentItem appointment) { Scheduler = scheduler; Appointment = appointment; }
        public SchedulerControl Scheduler { get; private set; }
        public AppointmentItem Appointment { get; private set; }
        public DateTimeRange Interval { get; set; }
        /// <summary>True when the new interval overlaps another appointment of the same resource.</summary>
        public bool HasConflicts {
            get {
                return Scheduler.AppointmentItems.Any(x => x != Appointment && object.Equals(x.ResourceId, Appointment.ResourceId)
                    && x.Start < Interval.End && Interval.Start < x.End);
            }
        }
    }

    /// <summary>Moves or copies the dragged appointment to the interval under the mouse.</summary>
    public class AppointmentDragController {
        SchedulerControl scheduler;
        AppointmentItem appointment;
        DateTimeRange target;
        readonly List<AppointmentItem> extra = new List<AppointmentItem>();
        public static bool CheckValidInternalDrag(Input.ISchedulerHitInfo hitInfo, DragDropEffects effects, DragDropEffects allowedEffects) {
            return hitInfo != null && hitInfo.ViewModel != null && (effects & allowedEffects) != DragDropEffects.None;
        }
        public void InternalInit(SchedulerControl scheduler, AppointmentItem appointment, Input.ISchedulerHitInfo hitInfo, DragDropEffects effects, DragDropEffects allowedEffects) {
            this.scheduler = scheduler;
            this.appointment = appointment;
            Effects = effects & allowedEffects;
        }
        public DragDropEffects Effects { get; private set; }
        internal void AddDragged(AppointmentItem item) { extra.Add(item); }
        public void StartInternalDrag(Input.ISchedulerHitInfo hitInfo, DragDropEffects effects) { ContinueInternalDrag(hitInfo, effects); }
        public DragDropEffects InternalDragEnter(Input.ISchedulerHitInfo hitInfo, DragDropEffects effects) { return ContinueInternalDrag(hitInfo, effects); }
        public DragDropEffects ContinueInternalDrag(Input.ISchedulerHitInfo hitInfo, DragDropEffects effects) {
            if(hitInfo == null || hitInfo.ViewModel == null || appointment == null) return DragDropEffects.None;
            target = new DateTimeRange(hitInfo.ViewModel.Interval.Start, appointment.End - appointment.Start);
            Effects = effects;
            return effects;
        }
        public void Cancel() { target = DateTimeRange.Empty; }
        public void InternalFinish() { FinishFromCommand(Effects); }
        public void FinishFromCommand(DragDropEffects effects) {
            if(appointment == null || target.IsEmpty) return;
            foreach(AppointmentItem item in new[] { appointment }.Concat(extra)) {
                TimeSpan shift = target.Start - appointment.Start;
                if(effects.HasFlag(DragDropEffects.Copy) && scheduler != null) {
                    // Only Start, End, Subject and ResourceId reach the copy in this stub. The
                    // library's copy-drag keeps the rest of the appointment's data, such as
                    // description, location and label, on the new appointment.
                    AppointmentItem copy = new AppointmentItem { Start = item.Start + shift, End = item.End + shift, Subject = item.Subject, ResourceId = item.ResourceId };
                    scheduler.AppointmentItems.Add(copy);
                } else if(effects.HasFlag(DragDropEffects.Move)) {
                    item.Start += shift;
                    item.End += shift;
                }
            }
            target = DateTimeRange.Empty;
        }
        public void FinishForContextMenuClosed() { Cancel(); }
    }

    /// <summary>Moves one side of the appointment to the cell under the mouse.</summary>
    public class AppointmentResizeController {
        readonly Input.ResizedSide side;
        AppointmentItem appointment;
        DateTime originalStart, originalEnd;
        public AppointmentResizeController(Input.ResizedSide side) { this.side = side; }
        public void Init(SchedulerControl scheduler, AppointmentItem appointment) {
            this.appointment = appointment;
            originalStart = appointment.Start;
            originalEnd = appointment.End;
        }
        public bool StartResize(Input.ISchedulerHitInfo hitInfo) { return appointment != null && hitInfo != null; }
        public void ContinueResize(Input.ISchedulerHitInfo hitInfo) {
            if(appointment == null || hitInfo == null || hitInfo.ViewModel == null) return;
            DateTimeRange cell = hitInfo.ViewModel.Interval;
            if(side == Input.ResizedSide.AtStartTime) { if(cell.Start < appointment.End) appointment.Start = cell.Start; }
            else if(cell.End > appointment.Start) appointment.End = cell.End;
        }
        public void CommitResize(Input.ISchedulerHitInfo hitInfo) { ContinueResize(hitInfo); }
        public void CancelResize() {
            if(appointment == null) return;
            appointment.Start = originalStart;
            appointment.End = originalEnd;
        }
    }

    public class AppointmentSelectionController {
        readonly SchedulerControl scheduler;
        public AppointmentSelectionController(SchedulerControl scheduler) { this.scheduler = scheduler; }
        public void SelectSingleAppointment(AppointmentItem appointment) {
            scheduler.SelectedAppointments.Clear();
            if(appointment != null) scheduler.SelectedAppointments.Add(appointment);
        }
        public void ContinueSelectionAppointment(AppointmentItem appointment) {
            if(appointment != null && !scheduler.SelectedAppointments.Contains(appointment)) scheduler.SelectedAppointments.Add(appointment);
        }
        public void RemoveAppointmentSelection(AppointmentItem appointment) { scheduler.SelectedAppointments.Remove(appointment); }
        public void ClearSelection() { scheduler.SelectedAppointments.Clear(); }
    }

    public class CellSelectionController {
        readonly SchedulerControl scheduler;
        DateTimeRange anchor;
        public CellSelectionController(SchedulerControl scheduler) { this.scheduler = scheduler; }
        public void SetSelection(DateTimeRange interval, ResourceItem resource) {
            anchor = interval;
            scheduler.SelectedInterval = interval;
            scheduler.SelectedResource = resource;
        }
        /// <summary>Stretches the selection from the anchor cell to the given cell.</summary>
        public void ContinueSelection(DateTimeRange interval, bool keepResource) {
            if(anchor.IsEmpty) { SetSelection(interval, scheduler.SelectedResource); return; }
            scheduler.SelectedInterval = anchor.Union(interval);
        }
        public void ClearSelection() {
            anchor = DateTimeRange.Empty;
            scheduler.SelectedInterval = DateTimeRange.Empty;
        }
    }

    public class InplaceEditorViewModel {
        public InplaceEditorViewModel(AppointmentItem appointment) { Appointment = appointment; Subject = appointment.Subject; }
        public AppointmentItem Appointment { get; private set; }
        public string Subject { get; set; }
    }

    /// <summary>The in-place subject editor: open on one appointment, commit writes the edited subject back.</summary>
    public class InplaceEditorController {
        public InplaceEditorViewModel InplaceEditorViewModel { get; private set; }
        public void Open(AppointmentItem appointment) { InplaceEditorViewModel = new InplaceEditorViewModel(appointment); }
        public void CommitIfOpened() {
            if(InplaceEditorViewModel == null) return;
            InplaceEditorViewModel.Appointment.Subject = InplaceEditorViewModel.Subject;
            InplaceEditorViewModel = null;
        }
        public void Close() { InplaceEditorViewModel = null; }
    }

    /// <summary>What the user may do with appointments: nothing on occurrences of a deleted series, nothing outside the limit interval.</summary>
    public class AppointmentItemOperationHelper {
        readonly SchedulerControl scheduler;
        public AppointmentItemOperationHelper(SchedulerControl scheduler) { this.scheduler = scheduler; }
        public bool AllowAppointmentEdit { get; set; } = true;
        public bool AllowAppointmentResize { get; set; } = true;
        public bool AllowAppointmentDrag { get; set; } = true;
        public bool AllowAppointmentCopy { get; set; } = true;
        bool IsEditable(AppointmentItem appointment) {
            return appointment != null && appointment.Type != AppointmentType.DeletedOccurrence && scheduler.CheckValidRange(new DateTimeRange(appointment.Start, appointment.End));
        }
        public bool CanEditAppointment(AppointmentItem appointment) { return AllowAppointmentEdit && IsEditable(appointment); }
        public bool CanResizeAppointment(AppointmentItem appointment) { return AllowAppointmentResize && IsEditable(appointment); }
        public bool CanEditAppointments(IList<AppointmentItem> appointments) { return appointments.Count > 0 && appointments.All(CanEditAppointment); }
        public bool CanDragAppointments(IList<AppointmentItem> appointments) { return AllowAppointmentDrag && appointments.Count > 0 && appointments.All(IsEditable); }
        public bool CanCopyAppointments(IList<AppointmentItem> appointments) { return AllowAppointmentCopy && appointments.Count > 0; }
    }

    /// <summary>Wraps a converter parameter with the scheduler it converts for. The scheduler is taken as an object: the caller's file
    /// imports the WinForms scheduler's namespace inside its own, where the name SchedulerControl means that control.</summary>
    public class SchedulerMappingConverterParameter {
        SchedulerMappingConverterParameter(object scheduler, object parameter) { Scheduler = scheduler; Parameter = parameter; }
        public static SchedulerMappingConverterParameter Create(object scheduler, object parameter) { return new SchedulerMappingConverterParameter(scheduler, parameter); }
        public object Scheduler { get; private set; }
        public object Parameter { get; private set; }
    }
}

namespace DevExpress.Xpf.Scheduling.Visual {
    public class SchedulerScrollViewer : ScrollViewer {
        public const double DefaultHotZoneSize = 20;
        /// <summary>Hot zones on the edges that can scroll: vertical ones always, horizontal ones when grouped by resource.</summary>
        public List<Input.OfficeScrollHotZoneInfo> CreateHotZoneInfos(ViewBase view, SchedulerGroupType groupType) {
            List<Input.OfficeScrollHotZoneInfo> result = new List<Input.OfficeScrollHotZoneInfo> {
                new Input.OfficeScrollHotZoneInfo(Input.Direction.Up, DefaultHotZoneSize, Input.OfficeScrollChangeMode.Pixel),
                new Input.OfficeScrollHotZoneInfo(Input.Direction.Down, DefaultHotZoneSize, Input.OfficeScrollChangeMode.Pixel)
            };
            if(groupType != SchedulerGroupType.None || view is TimelineView) {
                result.Add(new Input.OfficeScrollHotZoneInfo(Input.Direction.Left, DefaultHotZoneSize, Input.OfficeScrollChangeMode.Pixel));
                result.Add(new Input.OfficeScrollHotZoneInfo(Input.Direction.Right, DefaultHotZoneSize, Input.OfficeScrollChangeMode.Pixel));
            }
            return result;
        }
    }
    public partial class CellControl : Control {
        public VisualData.CellViewModel ViewModel { get { return DataContext as VisualData.CellViewModel; } }
    }
}

namespace DevExpress.Xpf.Scheduling.Panels {
    public class ScrollPanelPresenter : ContentPresenter { }
}

namespace DevExpress.Xpf.Scheduling.VisualData {
    public abstract class SelectableIntervalViewModel : Input.ISelectableInterval {
        protected SelectableIntervalViewModel(SchedulerControl scheduler, DateTimeRange interval, ResourceItem resource) { Scheduler = scheduler; Interval = interval; Resource = resource; }
        public SchedulerControl Scheduler { get; private set; }
        public DateTimeRange Interval { get; private set; }
        public ResourceItem Resource { get; private set; }
        /// <summary>
        /// A cell reads as selected when its interval lies inside the selected interval, whatever
        /// its resource. With resource grouping, the cells of every resource at that time therefore
        /// show as selected. The library's cells also require their resource to be the selected
        /// one.
        /// </summary>
        public bool IsSelected { get { return Scheduler != null && Scheduler.SelectedInterval.Contains(Interval) && !Interval.IsEmpty; } }
    }
    public class CellViewModel : SelectableIntervalViewModel {
        public CellViewModel(SchedulerControl scheduler, DateTimeRange interval, ResourceItem resource) : base(scheduler, interval, resource) { }
        public bool CanShowCellInplaceEditor { get { return IsSelected && Scheduler.SelectedAppointments.Count == 0; } }
    }
    public class MonthCellViewModel : CellViewModel {
        public MonthCellViewModel(SchedulerControl scheduler, DateTimeRange interval, ResourceItem resource) : base(scheduler, interval, resource) { }
    }
    public class AllDayCellViewModel : CellViewModel {
        public AllDayCellViewModel(SchedulerControl scheduler, DateTimeRange interval, ResourceItem resource) : base(scheduler, interval, resource) { }
    }
    public class AppointmentViewModel : SelectableIntervalViewModel {
        public AppointmentViewModel(SchedulerControl scheduler, AppointmentItem appointment)
            : base(scheduler, new DateTimeRange(appointment.Start, appointment.End), null) { Appointment = appointment; }
        public AppointmentItem Appointment { get; private set; }
        public new bool IsSelected { get { return Scheduler.SelectedAppointments.Contains(Appointment); } }
    }
    public class DateHeaderViewModel : SelectableIntervalViewModel {
        public DateHeaderViewModel(SchedulerControl scheduler, TimeInterval interval, ResourceItem resource, IEnumerable<string> displayTexts)
            : base(scheduler, new DateTimeRange(interval.Start, interval.End), resource) {
            DisplayTexts = displayTexts == null ? new List<string>() : displayTexts.ToList();
        }
        public IList<string> DisplayTexts { get; private set; }
    }
}
