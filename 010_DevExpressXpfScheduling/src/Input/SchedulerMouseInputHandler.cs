/*
 * Routes WPF mouse, keyboard, wheel and drag-and-drop events for a scheduler control into a set of
 * swappable input states that handle selection, resizing, dragging and dropping of appointments
 * and cells. Each public On* method stores the current event args and the mouse position, rebuilds
 * hit infos where needed, passes the event to the active state, and then calls SwitchState, which
 * picks the next state from the event type, the hit info, the held keys and buttons and what the
 * appointments allow. SwitchStateCore is the one place where states are replaced: it finishes the
 * old state, optionally sets up edge auto-scrolling, and starts the new one. While a drag or
 * resize runs near a scroll viewer edge, the office scroller moves the view, and ScrollChanged
 * callbacks replay the last move or drag so the operation follows the scrolled content. Defining
 * TRACE keeps the Conditional TraceSource calls in this file compiled in.
 */
#define TRACE
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Scheduling.Internal;
using DevExpress.Xpf.Scheduling.Panels;
using DevExpress.Xpf.Scheduling.VisualData;
using DevExpress.Xpf.Scheduling.Visual;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Internal.Diagnostics;
namespace DevExpress.Xpf.Scheduling.Input {
    /// <summary>
    /// Base handler that owns the active input state and the shared snapshot of the current event,
    /// keys, hit infos and scroll viewers that every state reads through the handler.
    /// </summary>
    public abstract class SchedulerMouseInputHandler {
        /// <summary>
        /// Marks that no drag position is cached: drag leave and drop reset to it, and OnDragEnter
        /// treats it as the start of a new drag.
        /// </summary>
        static readonly Point EmptyPoint = new Point(0, 0);
        readonly SchedulerControl scheduler;
        readonly OfficeScroller officeScroller;
        SchedulerMouseInputState state;
        /// <summary>
        /// Set by CacheDragController and used by FinishDropFromCommand and by the drop context
        /// menu's Closed handler, which clears it afterwards.
        /// </summary>
        AppointmentDragController cachedDragController;
        /// <summary>
        /// Key states of the last processed drag-over; a change here forces a new hit test even
        /// when the mouse has not moved.
        /// </summary>
        DragDropKeyStates? cachedDragKeyStates;
        /// <summary>
        /// Keyboard and Mouse get default services here but have internal setters, so every key
        /// check in this class goes through whichever service is assigned later.
        /// </summary>
        protected SchedulerMouseInputHandler (SchedulerControl scheduler) {
            this.scheduler = scheduler;
            this.officeScroller = new OfficeScroller ();
            CurrentMousePosition = new Point ();
            Keyboard = new DefaultKeyboardService ();
            Mouse = new DefaultMouseButtonStateService ();
            CurrentDragDropPosition = EmptyPoint;
        }
        public SchedulerControl Scheduler { get { return scheduler; } }
        public SchedulerMouseInputState State { get { return state; } }
        /// <summary>
        /// The first hit info is taken as the topmost hit; it is null before any hit test or when
        /// the collection is empty.
        /// </summary>
        internal ISchedulerHitInfo CurrentHitInfo { get { return CurrentHitInfos != null ? CurrentHitInfos.FirstOrDefault () : null; } }
        internal SchedulerHitInfoCollection CurrentHitInfos { get; set; }
        internal ISchedulerHitInfo CurrentLayoutHitInfo { get { return CurrentHitInfos.FindHitInfo (SchedulerHitTestType.AnyScheduler); } }
        internal MouseEventArgs CurrentMouseEventArgs { get; set; }
        internal bool IsMouseCapturing { get; set; }
        internal Point CurrentMousePosition { get; set; }
        internal IKeyboardService Keyboard { get; set; }
        internal IMouseButtonStateService Mouse { get; set; }
        #region drag and drop
        internal DragEventArgs CurrentDragEventArgs { get; set; }
        internal Point CurrentDragDropPosition { get; set; }
        internal DragDropEffects? CurrentDragDropEffects { get; set; }
        #endregion
        #region office scroll
        internal SchedulerScrollViewer PrimaryScrollViewer { get; set; }
        internal SchedulerScrollViewer SecondaryScrollViewer { get; set; }
        internal List<OfficeScrollHotZoneInfo> ScrollViewerHotZoneInfos { get; set; }
        #endregion
        /// <summary>
        /// Either Ctrl or Shift counts as a multiple-selection modifier.
        /// </summary>
        internal bool IsMultipleSelection { get { return IsCtrlPressed || IsShiftPressed; } }
        internal virtual bool IsShiftPressed { get { return Keyboard.IsKeyDown (Key.LeftShift) || Keyboard.IsKeyDown (Key.RightShift); } }
        internal virtual bool IsCtrlPressed { get { return Keyboard.IsKeyDown (Key.LeftCtrl) || Keyboard.IsKeyDown (Key.RightCtrl); } }
        /// <summary>
        /// Reads the last stored mouse args, so it reflects the event being handled only after an
        /// On* method has assigned CurrentMouseEventArgs.
        /// </summary>
        internal virtual bool LeftButtonPressed { get { return CurrentMouseEventArgs.LeftButton == MouseButtonState.Pressed; } }
        internal virtual bool RightButtonPressed { get { return CurrentMouseEventArgs.RightButton == MouseButtonState.Pressed; } }
        internal virtual bool IsEscapePressed { get { return Keyboard.IsKeyDown (Key.Escape); } }
        #region TraceSource
        [Conditional ("TRACE")]
        protected void TraceSource (int level, string format, params object[] args) {
            SchedulerTraceSource.Trace (level, format, args);
        }
        #endregion
        /// <summary>
        /// Must be called before any event is routed, since the handlers call methods on the
        /// current state without checking it for null.
        /// </summary>
        public virtual void Initialize () {
            SwitchToDefaultState ();
        }
        public void OnKeyDown (KeyEventArgs e) {
            // Only Escape is handled, and only a running resize is cancelled; other states ignore
            // key presses here.
            if (IsEscapePressed) {
                AppointmentResizeMouseInputState resizeState = State as AppointmentResizeMouseInputState;
                if (resizeState != null)
                    CancelState (resizeState);
            }
        }
        public void OnMouseDown (MouseButtonEventArgs e) {
            // Focus is taken on press so later keyboard input, such as Escape during a resize,
            // reaches the scheduler.
            if (!scheduler.IsKeyboardFocusWithin)
                scheduler.Focus ();
            CurrentMouseEventArgs = e;
            CurrentMousePosition = CurrentMouseEventArgs.GetPosition (scheduler);
            CalculateCurrentHitInfos ();
            // The context menu is prepared from the hit type at press time, before the state
            // machine reacts.
            if (CurrentHitInfo != null)
                scheduler.CalculateContextMenu (CurrentHitInfo.HitTestType);
            // A ClickCount of exactly 2 is a double click; a third click in a row has ClickCount 3
            // and goes through the normal press path.
            if (e.ClickCount != 2) {
                HandleMouseDown (e);
            } else {
                HandleDoubleMouseDown (e);
            }
        }
        public void OnMouseMove (MouseEventArgs e) {
            // Moves are ignored while another element holds the mouse capture.
            if (IsMouseCapturing)
                return;
            CurrentMouseEventArgs = e;
            CurrentMousePosition = CurrentMouseEventArgs.GetPosition(scheduler);
            // Only moves with a pressed button drive states and the edge auto-scroll; plain
            // hovering just updates the stored position.
            if ((LeftButtonPressed || RightButtonPressed)) {
                InitializeOfficeScroll ();
                HandleMouseMove (e);
                // After the state has run, the scroller is stopped when the mouse is outside every
                // hot zone, and started when it is inside an active one.
                if (officeScroller.IsEmpty)
                    StopOfficeScroller ();
                else {
                    if (officeScroller.IsActive)
                        StartOfficeScroller ();
                }
            }
        }

        public void OnMouseUp (MouseEventArgs e) {
            // The auto-scroll stops first so no scroll tick replays a move after the button is
            // released.
            StopOfficeScroller ();
            CurrentMouseEventArgs = e;
            CurrentMousePosition = CurrentMouseEventArgs.GetPosition(scheduler);
            CalculateCurrentHitInfos ();
            HandleMouseUp (e);
        }
        public void OnMouseWheel (MouseWheelEventArgs e) {
            HandleMouseWheel (e);
        }

        public void OnDragEnter (DragEventArgs e) {
            CurrentDragEventArgs = e;
            CurrentMousePosition = CurrentDragEventArgs.GetPosition (scheduler);
            // A second DragEnter during the same drag, with a position still cached, is treated as
            // a drag-over so the drag state is not rebuilt.
            if (CurrentDragDropPosition == EmptyPoint)
                HandleDragEnter (e);
            else
                HandleDragOver (e);
        }
        public void OnDragOver (DragEventArgs e) {
            CurrentDragEventArgs = e;
            CurrentMousePosition = CurrentDragEventArgs.GetPosition (scheduler);
            CalculateCurrentHitInfos ();
            HandleDragOver (e);
        }
        public void OnDragLeave (DragEventArgs e) {
            HandleDragLeave (e);
        }
        public void OnDragDrop (DragEventArgs e) {
            HandleDragDrop (e);
        }
        public bool OnPopupMenu (MouseEventArgs e) {
            return HandlePopupMenu (e);
        }
        /// <summary>
        /// The cached position is compared in HandleDragOver to skip repeated work when the pointer
        /// has not moved.
        /// </summary>
        internal void CacheCurrentDragPosition () {
            CurrentDragDropPosition = CurrentMousePosition;
        }
        internal void OnQueryContinueDrag (QueryContinueDragEventArgs e) {
            HandleQueryContinueDrag (e);
        }
        /// <summary>
        /// Saves whatever effects the state chose so they can be written back for drag-over events
        /// that are skipped.
        /// </summary>
        internal void CacheCurrentDragEffects () {
            CurrentDragDropEffects = CurrentDragEventArgs.Effects;
        }
        /// <summary>
        /// Hit infos are rebuilt from CurrentMousePosition, so that position must be updated before
        /// this call.
        /// </summary>
        internal void CalculateCurrentHitInfos() {
            CurrentHitInfos = scheduler.HitInfoBuilder.Build(scheduler, CurrentMousePosition);
        }
        internal void CacheDragController (AppointmentDragController controller) {
            this.cachedDragController = controller;
        }
        /// <summary>
        /// The drop is finished later, when the menu closes, through the cached drag controller.
        /// </summary>
        internal void OpenAppointmentDragContextMenu () {
            var menu = scheduler.GetDragContextMenu();
            menu.Closed += OnAppointmentDropContextMenuClosed;
            menu.IsOpen = true;
        }
        /// <summary>
        /// Used when a drop is completed by a command, such as a menu item, instead of by the menu
        /// simply closing.
        /// </summary>
        internal void FinishDropFromCommand (DragDropEffects dropEffects) {
            if (cachedDragController != null)
                cachedDragController.FinishFromCommand (dropEffects);
        }
        #region State switching
        public void SwitchToDefaultState () {
            SchedulerMouseInputState state = CreateDefaultState();
            SwitchStateCore (state);
        }
        /// <summary>
        /// Same logic as OnScrollChanged: after the view scrolls, a resize replays the last mouse
        /// move against fresh hit infos, and a drag continues only while drag event args exist.
        /// </summary>
        internal void OnOfficeScrollChanged () {
            if (State is AppointmentResizeMouseInputState) {
                CalculateCurrentHitInfos ();
                ((AppointmentResizeMouseInputState)State).OnMouseMove (CurrentMouseEventArgs);
            }
            if (State is AppointmentDragMouseInputStateBase && CurrentDragEventArgs != null)
                ((AppointmentDragMouseInputStateBase)State).ContinueDragForOfficeScroll ();
        }
        #endregion
        #region Handlers
        /// <summary>
        /// Resets the cached drag position so a later DragEnter counts as a new drag, and writes
        /// back the cached effects before the state sees the leave.
        /// </summary>
        protected virtual void HandleDragLeave (DragEventArgs e) {
            StopOfficeScroller ();
            CurrentDragDropPosition = EmptyPoint;
            CurrentDragEventArgs = e;
            RestoreCurrentDragEffects ();
            state.OnDragLeave (e);
            SwitchState (SchedulerMouseEventType.DragLeave);
        }
        /// <summary>
        /// Hot zones are checked on every drag-over. Outside any zone the event is processed only
        /// when the position or key states changed; otherwise the cached effects are reused, which
        /// spares a hit test and a state update for each repeated event over the same point.
        /// </summary>
        protected virtual void HandleDragOver (DragEventArgs e) {
            InitializeOfficeScroll();
            if (officeScroller.IsEmpty) {
                StopOfficeScroller ();
                if (CurrentMousePosition != CurrentDragDropPosition || e.KeyStates != cachedDragKeyStates) {
                    cachedDragKeyStates = e.KeyStates;
                    CacheCurrentDragPosition ();
                    CalculateCurrentHitInfos ();
                    HandleDragOverCore (CurrentDragEventArgs);
                }
                else {
                    RestoreCurrentDragEffects ();
                }
            }
            else {
                // Inside a hot zone the position and hit infos are always refreshed; an active
                // scroller then moves the view and OnScrollChanged continues the drag, so the
                // state is not called directly here.
                cachedDragKeyStates = e.KeyStates;
                CacheCurrentDragPosition ();
                CalculateCurrentHitInfos ();
                if (officeScroller.IsActive)
                    StartOfficeScroller ();
                else
                    HandleDragOverCore (CurrentDragEventArgs);
            }
        }
        /// <summary>
        /// With no hit under the pointer the state is not told about the drag-over and the effects
        /// are left as they are; the effects are cached after the state and SwitchState ran so the
        /// stored value is the one they set.
        /// </summary>
        private void HandleDragOverCore (DragEventArgs e) {
            if (CurrentHitInfos.Count > 0) {
                state.OnDragOver (e);
                SwitchState (SchedulerMouseEventType.DragOver);
                CacheCurrentDragEffects ();
            }
        }
        /// <summary>
        /// Starts a new drag sequence: position, key states and hit infos are cached first so the
        /// state and SwitchState see the entry point.
        /// </summary>
        protected virtual void HandleDragEnter (DragEventArgs e) {
            StopOfficeScroller ();
            cachedDragKeyStates = e.KeyStates;
            CacheCurrentDragPosition ();
            CalculateCurrentHitInfos ();
            state.OnDragEnter (e);
            SwitchState (SchedulerMouseEventType.DragEnter);
            CacheCurrentDragEffects ();
        }
        /// <summary>
        /// Clearing the cached position makes the next DragEnter start a new drag.
        /// </summary>
        protected virtual void HandleDragDrop (DragEventArgs e) {
            StopOfficeScroller ();
            CurrentDragDropPosition = EmptyPoint;
            CurrentDragEventArgs = e;
            state.OnDragDrop (e);
            SwitchState (SchedulerMouseEventType.DragDrop);
        }
        protected virtual void HandleQueryContinueDrag (QueryContinueDragEventArgs e) {
            State.OnQueryContinueDrag(e);
            // A cancelled drag or Escape returns to the default state after the current state has
            // seen the query.
            if (e.Action == DragAction.Cancel || e.EscapePressed)
                SwitchToDefaultState();
        }
        protected virtual void HandleMouseMove (MouseEventArgs e) {
            CalculateCurrentHitInfos ();
            state.OnMouseMove (e);
            SwitchState (SchedulerMouseEventType.MouseMove);
        }
       /// <summary>
       /// The state handles the press first, then SwitchState may replace it based on what was hit.
       /// </summary>
       protected virtual void HandleMouseDown (MouseEventArgs e) {
            State.OnMouseDown (e);
			SwitchState(SchedulerMouseEventType.MouseDown);
        }
        /// <summary>
        /// A double click on an appointment opens its edit window; one on a cell or the all-day
        /// area opens a new-appointment window. Both need the hit interval inside the scheduler's
        /// valid range and an executable command, and the event is marked handled only when a
        /// command runs.
        /// </summary>
        protected virtual void HandleDoubleMouseDown(MouseButtonEventArgs e) {
            if (CurrentHitInfo == null)
                return;
            SchedulerControlCommands commands = scheduler.Commands;
            if (CurrentHitInfo.HitTestType == SchedulerHitTestType.Appointment &&
                scheduler.CheckValidRange(CurrentHitInfo.ViewModel.Interval) &&
                commands.ShowAppointmentWindowCommand.CanExecute(null)) {
                e.Handled = true;
                commands.ShowAppointmentWindowCommand.Execute(null);
            }

            if ((CurrentHitInfo.HitTestType == SchedulerHitTestType.Cell || CurrentHitInfo.HitTestType == SchedulerHitTestType.AllDayArea)) {
                if (scheduler.CheckValidRange(CurrentHitInfo.ViewModel.Interval) && commands.ShowNewAppointmentWindowCommand.CanExecute(null)) {
                    commands.ShowNewAppointmentWindowCommand.Execute(null);
                    e.Handled = true;
                }
            }
        }
        protected virtual void HandleMouseUp (MouseEventArgs e) {
            State.OnMouseUp(e);
            SwitchState (SchedulerMouseEventType.MouseUp);
        }
        /// <summary>
        /// The base handler always reports the popup menu request as handled.
        /// </summary>
        protected virtual bool HandlePopupMenu (MouseEventArgs e) {
            return true;
        }
        /// <summary>
        /// Ctrl plus wheel zooms the active view instead of passing the wheel to the state.
        /// </summary>
        protected virtual void HandleMouseWheel (MouseWheelEventArgs e) {
            if (IsCtrlPressed)
                PerformWheelZoom (e);
            else
                State.OnMouseWheel (e);
        }
        /// <summary>
        /// A positive Delta zooms in; zero or negative zooms out. For example Delta 120 calls
        /// ZoomIn and Delta -120 calls ZoomOut.
        /// </summary>
        protected virtual void PerformWheelZoom (MouseWheelEventArgs e) {
            if (e.Delta > 0)
                scheduler.ActiveView.ZoomIn();
            else
                scheduler.ActiveView.ZoomOut();
            e.Handled = true;
        }
        #endregion
        protected virtual SchedulerMouseInputState CreateDefaultState () {
            return new SchedulerDefaultMouseInputState(this);
        }
        /// <summary>
        /// The selection state receives the press point, the edge under the mouse for a later
        /// resize, and the cell range under the press for cell selection.
        /// </summary>
        protected virtual void SwitchToAppointmentSingleSelectionState(Point pressedHitPoint, AppointmentItem appointment) {
            AppointmentSingleSelectionMouseInputState state = new AppointmentSingleSelectionMouseInputState(this);
            state.Initialize(pressedHitPoint, TryGetResizedSide(), appointment, TryCreateCellSelection(appointment));
            SwitchStateCore(state);
        }
        protected virtual void SwitchToAppointmentsMultipleSelectionState(Point pressedHitPoint, AppointmentItem appointment) {
            AppointmentsMultipleSelectionMouseInputState state = new AppointmentsMultipleSelectionMouseInputState(this);
            state.Initialize(pressedHitPoint, TryGetResizedSide(), appointment, TryCreateCellSelection(appointment));
            SwitchStateCore(state);
        }
        /// <summary>
        /// Builds the cell range under the pointer for a selection state, or returns null when
        /// there is no hit, no cell or all-day hit, or no active view.
        /// </summary>
        private DateTimeRangeResource TryCreateCellSelection(AppointmentItem appointment) {
            if (CurrentHitInfos == null || CurrentHitInfos.Count == 0)
                return null;
            ISchedulerHitInfo cellHitInfo = CurrentHitInfos.FindHitInfo(SchedulerHitTestType.Cell | SchedulerHitTestType.AllDayArea);
            if (cellHitInfo == null)
                return null;
            ViewBase view = scheduler.ActiveView;
            if (view == null)
                return null;
            ISelectableInterval cellViewModel = cellHitInfo.ViewModel;
            DateTimeRange range = GetSelectedCellRange(appointment, cellViewModel);
            // With a limit interval the range is coerced into it, so the selection stays inside
            // the allowed dates.
            if (view.HasLimitInterval)
                range = LimitIntervalHelper.CoerceSelectedInterval(view, range);
            // The range is paired with the cell's resource so the selection stays in the resource
            // the mouse is over.
            return new DateTimeRangeResource(range, cellViewModel.Resource);
        }

        /// <summary>
        /// Month and all-day cells select the whole cell interval; for other cells the
        /// appointment's own interval is used.
        /// </summary>
        DateTimeRange GetSelectedCellRange(AppointmentItem appointment, ISelectableInterval cellViewModel) {
            if (cellViewModel is MonthCellViewModel || cellViewModel is AllDayCellViewModel)
                return cellViewModel.Interval;
            return DateTimeRangeHelper.ToDateTimeRange(appointment.Interval);
        }
        /// <summary>
        /// Returns which end of the appointment a drag would resize, or null when the pointer is
        /// not over a resize area.
        /// </summary>
        private ResizedSide? TryGetResizedSide() {
            if (CurrentHitInfo == null)
                return null;
            IResizableAppointment resizableAppointment = CurrentHitInfo.Element as IResizableAppointment;
            if (resizableAppointment == null)
                return null;
            // The left and top areas are checked first, so if an element reports both a start and
            // an end area, the start side wins.
            if (resizableAppointment.IsMouseOverLeftArea() || resizableAppointment.IsMouseOverTopArea())
                return ResizedSide.AtStartTime;
            if (resizableAppointment.IsMouseOverRightArea() || resizableAppointment.IsMouseOverBottomArea())
                return ResizedSide.AtEndTime;
            return null;
        }
        protected virtual void SwitchToAppointmentResizeMouseInputState(Point hitPoint, AppointmentItem appointment, ResizedSide resizedSide) {
            AppointmentResizeMouseInputState state = new AppointmentResizeMouseInputState(this, hitPoint, appointment, resizedSide);
            SwitchStateCore(state);
        }
        /// <summary>
        /// showContextMenu is stored on the state so that DragDrop leaves the state in place while
        /// the drop menu is open.
        /// </summary>
        protected virtual void SwitchToAppointmentDragMouseInputState(Point hitPoint, AppointmentItem appointment, DragDropEffects allowedEffects, DragDropKeyStates startKeyStates, bool showContextMenu) {
            InternalAppointmentDragMouseInputState state = new InternalAppointmentDragMouseInputState(this, hitPoint, appointment, allowedEffects, startKeyStates);
            state.ShowDropContextMenu = showContextMenu;
            SwitchStateCore(state);
        }
        protected virtual void SwitchToExternalAppointmentDragMouseInputState(IDataObject data, DragDropEffects allowedEffects, DragDropKeyStates startKeyStates) {
            ExternalAppointmentDragMouseInputState state = new ExternalAppointmentDragMouseInputState(this, data, allowedEffects, startKeyStates);
            SwitchStateCore(state);
        }
        protected virtual void SwitchToCellSelectionState() {
            CellSelectionMouseInputState state = new CellSelectionMouseInputState(this);
            SwitchStateCore(state);
        }
        /// <summary>
        /// Order matters: the scroller is cleared, the old state finishes while it is still
        /// current, the new state is assigned, edge scrolling is set up if the new state asks for
        /// it, and only then does the new state start. A null state leaves the current one running.
        /// </summary>
        protected virtual void SwitchStateCore(SchedulerMouseInputState newState) {
            TraceSource(4, "->InputHandler.SwitchState: from {0} to {1}", new object[] { State.Return(x => x.GetType().Name, () => "null"), newState.GetType().Name } );
            if (newState == null)
                return;
            this.officeScroller.Clear();
            if (this.state != null)
                this.state.Finish();
            this.state = newState;
            if (this.state.AutoScrollEnabled)
                ActivateOfficeScroll();
            this.state.Start();
        }
        /// <summary>
        /// The cancelled state is told first so it can undo its changes, then the handler goes back
        /// to the default state.
        /// </summary>
        protected virtual void CancelState(SchedulerMouseInputState state) {
            state.OnCancelState();
            SwitchToDefaultState();
        }
        /// <summary>
        /// Chooses the next state after the current state has handled an event; cases without a
        /// matching rule keep the current state.
        /// </summary>
        protected void SwitchState(SchedulerMouseEventType eventType) {
            switch (eventType) {
                case SchedulerMouseEventType.MouseDown: {
                        // A press on nothing clears the selection and keeps the current state.
                        if (CurrentHitInfo == null) {
                            ClearSelection();
                            return;
                        }
                        // Cell, all-day, day header and resource header presses start cell
                        // selection before any appointment is considered.
                        if (CheckCellSelection()) {
                            this.SwitchToCellSelectionState();
                            return;
                        }
                        AppointmentItem appointment = ObtainAppointment();
                        // A press off an appointment, or on one outside the valid range, leaves
                        // the state unchanged.
                        if (!CheckAppointmentSelection(appointment))
                            return;
                        if (!scheduler.AppointmentChangeHelper.IsActivatedInplaceEditor) {
                            // From the default or single-selection state, Ctrl or Shift starts
                            // multiple selection and a plain click starts single selection.
                            if (State is SchedulerDefaultMouseInputState || State is AppointmentSingleSelectionMouseInputState) {
                                if (IsMultipleSelection)
                                    SwitchToAppointmentsMultipleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                else
                                    SwitchToAppointmentSingleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                return;
                            }
                            // An existing multiple-selection state is reinitialized and started
                            // again without Finish, so a modifier click adds to it; a plain click
                            // falls back to single selection.
                            if (State is AppointmentsMultipleSelectionMouseInputState) {
                                if (IsMultipleSelection) {
                                    AppointmentsMultipleSelectionMouseInputState mState = (AppointmentsMultipleSelectionMouseInputState)State;
                                    mState.Initialize(CurrentHitInfo.HitPoint, TryGetResizedSide(), appointment, TryCreateCellSelection(appointment));
                                    mState.Start();
                                }
                                else
                                    SwitchToAppointmentSingleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                return;
                            }
                        } else {
                            // While an in-place editor is open, only a press on a different
                            // appointment changes the state; pressing the edited one keeps the
                            // editor state.
                            AppointmentItem inplaceAppointment = scheduler.InplaceEditorController.InplaceEditorViewModel.Appointment;
                            if (!appointment.Equals(inplaceAppointment)) {
                                SwitchToAppointmentSingleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                return;
                            }
                        }
                    }
                    break;

                case SchedulerMouseEventType.MouseUp: {
                        // The default state stays as it is on release.
                        if (State is SchedulerDefaultMouseInputState)
                            break;
                        // With an in-place editor active, selection states and cell selection
                        // survive the release so the editor is kept.
                        if (scheduler.AppointmentChangeHelper.IsActivatedInplaceEditor) {
                            if (State is AppointmentSelectionMouseInputStateBase || state is CellSelectionMouseInputState)
                                break;
                        }
                        // A multiple selection survives the release while Ctrl or Shift is held,
                        // so the next modifier click can extend it.
                        if (IsMultipleSelection && state is AppointmentsMultipleSelectionMouseInputState)
                            break;
                        SwitchToDefaultState();
                    }
                    break;

                // DragEnter keeps an internal drag, hands new data to an existing external drag,
                // and otherwise starts an external drag only for data carrying an IEnumerable of
                // AppointmentItem with the left button held, allowing Move only.
                case SchedulerMouseEventType.DragEnter: {
                        if (State is InternalAppointmentDragMouseInputState)
                            break;
                        if (State is ExternalAppointmentDragMouseInputState) {
                            ExternalAppointmentDragMouseInputState externalInputState = (ExternalAppointmentDragMouseInputState)State;
                            externalInputState.ChangeData(CurrentDragEventArgs.Data);
                            break;
                        }
                        IDataObject data = CurrentDragEventArgs.Data;
                        DragDropKeyStates startKeyStates = CurrentDragEventArgs.KeyStates;
                        if (data.GetDataPresent(typeof(IEnumerable<AppointmentItem>)) && startKeyStates.HasFlag(DragDropKeyStates.LeftMouseButton))
                            SwitchToExternalAppointmentDragMouseInputState(data, DragDropEffects.Move, startKeyStates);
                        break;
                    }

                case SchedulerMouseEventType.DragDrop: {
                        // Drag states return to default on drop unless they show the drop context
                        // menu, whose closing finishes the drop through the cached controller.
                        if (State is AppointmentDragMouseInputStateBase && !((AppointmentDragMouseInputStateBase)State).ShowDropContextMenu) {
                            SwitchToDefaultState();
                        }
                        break;
                    }

                case SchedulerMouseEventType.MouseMove: {
                        // While an in-place editor is open, selection states are kept. The default
                        // state reacts only over a cell that can show a cell in-place editor: an
                        // appointment hit starts selection, otherwise cell selection may start.
                        if (scheduler.AppointmentChangeHelper.IsActivatedInplaceEditor) {
                            if (State is AppointmentSelectionMouseInputStateBase)
                                break;
                            if (State is SchedulerDefaultMouseInputState && this.CheckShowCellInplaceEditor()) {
                                AppointmentItem appointment = ObtainAppointment();
                                if (appointment != null) {
                                    if (IsMultipleSelection)
                                        SwitchToAppointmentsMultipleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                    else
                                        SwitchToAppointmentSingleSelectionState(CurrentHitInfo.HitPoint, appointment);
                                    break;
                                }
                                if (CurrentHitInfo != null && CheckCellSelection()) {
                                    this.SwitchToCellSelectionState();
                                    break;
                                }
                            }
                            break;
                        }

                        // A move with no buttons pressed ends any operation.
                        if (!LeftButtonPressed && !RightButtonPressed) {
                            this.SwitchToDefaultState();
                            break;
                        }

                        // Only appointment selection states can become a resize or a drag; other
                        // states keep running on move.
                        AppointmentSelectionMouseInputStateBase appointmentInputState = State as AppointmentSelectionMouseInputStateBase;
                        if (appointmentInputState != null) {
                            AppointmentItem pressedAppointment = appointmentInputState.PressedAppointment;
                            AppointmentItemOperationHelper operationHelper = scheduler.AppointmentOperationHelper;
                            IList<AppointmentItem> selectedAppointments = scheduler.SelectedAppointments;

                            // With both buttons pressed, only a resize edge matters: the
                            // appointment is selected alone and resized if it may be edited and
                            // resized, otherwise the handler goes to default. Without an edge
                            // nothing changes.
                            if (LeftButtonPressed && RightButtonPressed) {
                                ResizedSide? resizedSide = appointmentInputState.PressedResizedSide;
                                if (resizedSide.HasValue) {
                                    if (operationHelper.CanEditAppointment(pressedAppointment) && operationHelper.CanResizeAppointment(pressedAppointment)) {
                                        Scheduler.AppointmentSelectionController.SelectSingleAppointment(pressedAppointment);
                                        SwitchToAppointmentResizeMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, resizedSide.Value);
                                    }
                                    else
                                        SwitchToDefaultState();
                                    break;
                                }
                            }
                            else if (LeftButtonPressed && !RightButtonPressed) {
                                ResizedSide? resizedSide = appointmentInputState.PressedResizedSide;
                                if (resizedSide.HasValue) {
                                    if (operationHelper.CanEditAppointment(pressedAppointment) && operationHelper.CanResizeAppointment(pressedAppointment)) {
                                        SwitchToAppointmentResizeMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, resizedSide.Value);
                                    }
                                    else
                                        SwitchToDefaultState();
                                    break;
                                }

                                // Ctrl needs copy rights and starts with Copy, adding Move if
                                // editing is allowed; without Ctrl, editing is required and Move
                                // is used, adding Copy if allowed. For example Ctrl held with copy
                                // allowed and edit denied gives Copy only. If the needed right is
                                // missing, the state is unchanged.
                                if (operationHelper.CanDragAppointments(selectedAppointments)) {
                                    bool canCopy = operationHelper.CanCopyAppointments(selectedAppointments);
                                    bool canEdit = operationHelper.CanEditAppointments(selectedAppointments);
                                    if (IsCtrlPressed) {
                                        if (canCopy) {
                                            DragDropEffects effects = DragDropEffects.Copy;
                                            if (canEdit)
                                                effects |= DragDropEffects.Move;
                                            SwitchToAppointmentDragMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, effects, DragDropKeyStates.LeftMouseButton | DragDropKeyStates.ControlKey, false);
                                            break;
                                        }
                                    }
                                    else {
                                        if (canEdit) {
                                            DragDropEffects effects = DragDropEffects.Move;
                                            if (canCopy)
                                                effects |= DragDropEffects.Copy;
                                            SwitchToAppointmentDragMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, effects, DragDropKeyStates.LeftMouseButton, false);
                                            break;
                                        }
                                    }
                                }
                            }
                            else {
                                if (operationHelper.CanDragAppointments(selectedAppointments)) {
                                    bool canCopy = operationHelper.CanCopyAppointments(selectedAppointments);
                                    bool canEdit = operationHelper.CanEditAppointments(selectedAppointments);
                                    if (IsCtrlPressed) {
                                        if (canCopy) {
                                            DragDropEffects effects = DragDropEffects.Copy;
                                            if (canEdit)
                                                effects |= DragDropEffects.Move;
                                            SwitchToAppointmentDragMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, effects, DragDropKeyStates.LeftMouseButton | DragDropKeyStates.ControlKey, true);
                                            break;
                                        }
                                    }
                                    else {
                                        if (canEdit) {
                                            DragDropEffects effects = DragDropEffects.Move;
                                            if (canCopy)
                                                effects |= DragDropEffects.Copy;
                                            SwitchToAppointmentDragMouseInputState(appointmentInputState.PressedHitPoint, pressedAppointment, effects, DragDropKeyStates.LeftMouseButton, true);
                                            break;
                                        }
                                    }
                                } else
                                    SwitchToDefaultState();
                            }
                        }
                    }
					break;
			}
        }
        /// <summary>
        /// True only when the scheduler-level hit is a CellControl whose view model allows a cell
        /// in-place editor.
        /// </summary>
        private bool CheckShowCellInplaceEditor() {
            if (CurrentHitInfos.Count <= 0) return false;
            ISchedulerHitInfo cellHitInfo = CurrentHitInfos.FindHitInfo(SchedulerHitTestType.AnyScheduler);
            CellControl cell = cellHitInfo.Element as CellControl;
            return cell != null && cell.ViewModel.CanShowCellInplaceEditor;
        }
        private bool CheckCellSelection() {
            // The && binds tighter than ||, so a left press always qualifies, while a right press
            // also needs ShouldChangeSelectionOnRightClick.
            return CanStartCellSelection() && (LeftButtonPressed || RightButtonPressed && ShouldChangeSelectionOnRightClick());
        }
        /// <summary>
        /// An appointment is selectable only when it exists and its interval lies in the
        /// scheduler's valid range.
        /// </summary>
        private bool CheckAppointmentSelection(AppointmentItem appointment) {
            return appointment != null && scheduler.CheckValidRange(DateTimeRangeHelper.ToDateTimeRange(appointment.Interval));
        }
        private AppointmentItem ObtainAppointment() {
            if (CurrentHitInfo == null)
                return null;
            AppointmentViewModel appointmentViewModel = CurrentHitInfo.ViewModel as AppointmentViewModel;
            if (appointmentViewModel != null)
                return appointmentViewModel.Appointment;
            return null;
        }
        /// <summary>
        /// A right click changes the selection when the hit is not already selected or when
        /// appointments are selected; a right click on a selected cell with no selected
        /// appointments keeps the current cell selection.
        /// </summary>
        bool ShouldChangeSelectionOnRightClick() {
            if ((!CurrentHitInfo.ViewModel.IsSelected || scheduler.SelectedAppointments.Count > 0))
                return true;
            return false;
        }
        /// <summary>
        /// Falls back to None when no effects were cached yet, and marks the event handled so the
        /// value written here is the one used.
        /// </summary>
        private void RestoreCurrentDragEffects () {
            CurrentDragEventArgs.Effects = CurrentDragDropEffects.HasValue ? CurrentDragDropEffects.Value : DragDropEffects.None;
            CurrentDragEventArgs.Handled = true;
        }
        private bool CanStartCellSelection() {
            SchedulerHitTestType hitTestType = CurrentHitInfo.HitTestType;
            return hitTestType == SchedulerHitTestType.Cell || hitTestType == SchedulerHitTestType.AllDayArea ||
                hitTestType == SchedulerHitTestType.DayHeader || hitTestType == SchedulerHitTestType.ResourceHeader;
        }
        /// <summary>
        /// Finishes the pending drop once the menu closes and drops the reference so a later menu
        /// cannot finish it twice.
        /// </summary>
        private void OnAppointmentDropContextMenuClosed (object sender, EventArgs e) {
            if (cachedDragController != null) {
                cachedDragController.FinishForContextMenuClosed ();
                cachedDragController = null;
            }
        }
        /// <summary>
        /// Selections are cleared only when the view's CheckHasScrollViewer returns false for the
        /// mouse position.
        /// </summary>
        private void ClearSelection() {
            ViewBase view = scheduler.ActiveView;
            if (view != null && !view.CheckHasScrollViewer(CurrentMousePosition)) {
                scheduler.AppointmentSelectionController.ClearSelection();
                scheduler.CellSelectionController.ClearSelection();
            }
        }
        /// <summary>
        /// Chooses the hot zone for the scroller. The primary viewer is tried first; a secondary
        /// viewer's zone is used only for left or right scrolling, and the scroller still drives
        /// the primary viewer. Without a matching zone the scroller is cleared, which makes it
        /// report as empty.
        /// </summary>
        void InitializeOfficeScroll () {
            if (PrimaryScrollViewer == null) {
                officeScroller.Clear ();
                return;
            }
            OfficeScrollHotZoneInfo actualHotZoneInfo = CreateActualHotZoneInfo (PrimaryScrollViewer);
            if (actualHotZoneInfo != null) {
                officeScroller.Initialize (PrimaryScrollViewer, actualHotZoneInfo);
                return;
            }
            if (SecondaryScrollViewer != null) {
                actualHotZoneInfo = CreateActualHotZoneInfo (SecondaryScrollViewer);
                if (actualHotZoneInfo != null) {
                    switch (actualHotZoneInfo.Direction) {
                        case Direction.Up:
                        case Direction.Down:
                            break;
                        default:
                            officeScroller.Initialize (PrimaryScrollViewer, actualHotZoneInfo);
                            return;
                    }

                }
            }
            officeScroller.Clear ();
        }
        /// <summary>
        /// Finds the hot zone under the mouse. Each zone's position is measured from its own edge
        /// and must lie strictly between 0 and the zone size. For a left zone of size 20 and X 5
        /// the position is 5 and the speed factor is 20 - 5 = 15, so the nearer the edge, the
        /// larger the factor. The flag passed to Update says whether the viewer is already at that
        /// scroll limit.
        /// </summary>
        internal OfficeScrollHotZoneInfo CreateActualHotZoneInfo (SchedulerScrollViewer viewer) {
            if (ScrollViewerHotZoneInfos == null)
                return null;
            if (!(viewer.Content is FrameworkElement))
                return null;
            FrameworkElement presenter = (FrameworkElement)viewer.Content;
            if (presenter == null)
                return null;
            Point relativeMousePosition;
            // A pointer outside the presenter bounds yields no hot zone.
            if (!TryGetRelativeScrollMousePosition(presenter, out relativeMousePosition))
                return null;
            foreach (OfficeScrollHotZoneInfo infoHotZoneInfo in ScrollViewerHotZoneInfos)
            {
                // Every examined zone is resumed before it is updated.
                infoHotZoneInfo.IsSuspended = false;
                double infoHotZoneSize = infoHotZoneInfo.HotZoneSize;
                double actualPosition;
                switch (infoHotZoneInfo.Direction)
                {
                    case Direction.Left:
                        actualPosition = relativeMousePosition.X;
                        if (!this.CheckValidPosition(actualPosition, infoHotZoneSize))
                            continue;
                        infoHotZoneInfo.Update(CreateBeginSpeedFactor(actualPosition, infoHotZoneSize), viewer.HorizontalOffset == 0);
                        break;
                    case Direction.Right:
                        // For a right zone the position is shifted so it counts from the inner
                        // side of the zone: width 400, size 20 and X 395 give 395 - 400 + 20 = 15,
                        // and a factor of min(15, 20) = 15.
                        actualPosition = relativeMousePosition.X - presenter.ActualWidth + infoHotZoneSize;
                        if (!this.CheckValidPosition(actualPosition, infoHotZoneSize))
                            continue;
                        infoHotZoneInfo.Update(CreateEndSpeedFactor(actualPosition, infoHotZoneSize), viewer.ScrollableWidth == viewer.HorizontalOffset);
                        break;
                    case Direction.Up:
                        actualPosition = relativeMousePosition.Y;
                        if (!CheckValidPosition(actualPosition, infoHotZoneSize))
                            continue;
                        infoHotZoneInfo.Update(CreateBeginSpeedFactor(actualPosition, infoHotZoneSize), viewer.VerticalOffset == 0);
                        break;
                    case Direction.Down:
                        actualPosition = relativeMousePosition.Y - presenter.ActualHeight + infoHotZoneSize;
                        if (!CheckValidPosition(actualPosition, infoHotZoneSize))
                            continue;
                        infoHotZoneInfo.Update(CreateEndSpeedFactor(actualPosition, infoHotZoneSize), viewer.ScrollableHeight == viewer.VerticalOffset);
                        break;
                }
                // The first zone that is of Line type or has a non-zero Offset after the update
                // wins; later zones are not examined.
                if (infoHotZoneInfo.Type == OfficeScrollChangeMode.Line || infoHotZoneInfo.Offset != 0) return infoHotZoneInfo;
            }
            return null;
        }

        protected virtual bool TryGetRelativeScrollMousePosition (FrameworkElement presenter, out Point relativePosition) {
            relativePosition = scheduler.TranslatePoint(CurrentMousePosition, presenter);
            return CheckValidRelativePosition(relativePosition, presenter);
        }
        /// <summary>
        /// Bounds are inclusive, so a point exactly on the presenter edge is still inside.
        /// </summary>
        private bool CheckValidRelativePosition (Point relativePosition, FrameworkElement presenter) {
            return relativePosition.X >= 0 && relativePosition.X <= presenter.ActualWidth &&
                relativePosition.Y >= 0 && relativePosition.Y <= presenter.ActualHeight;
        }
        double CreateBeginSpeedFactor (double position, double hotZoneSize) {
            return Math.Max(0, hotZoneSize - position);
        }
        double CreateEndSpeedFactor (double position, double hotZoneSize) {
            return Math.Min(position, hotZoneSize);
        }
        bool CheckValidPosition (double position, double hotZoneSize) {
            return position > 0 && position < hotZoneSize;
        }
        void SubscribeOfficeScrollChanged () {
            PrimaryScrollViewer.ScrollChanged += OnScrollChanged;
        }
        void UnSubscribeOfficeScrollChanged () {
            PrimaryScrollViewer.ScrollChanged -= OnScrollChanged;
        }
        /// <summary>
        /// The scroller is stopped before the handler is removed, so no tick replays a move or drag
        /// after this.
        /// </summary>
        void StopOfficeScroller () {
            officeScroller.Stop ();
            if (PrimaryScrollViewer != null)
                UnSubscribeOfficeScrollChanged ();
        }
        /// <summary>
        /// The subscription is added on every start and removed on every stop. Two starts in a row
        /// without a stop keep a single handler.
        /// </summary>
        void StartOfficeScroller () {
            if (PrimaryScrollViewer != null) {
                UnSubscribeOfficeScrollChanged ();
                SubscribeOfficeScrollChanged ();
            }
            officeScroller.Start ();
        }
        /// <summary>
        /// A resize recomputes hit infos and replays the last mouse move so the edge follows the
        /// scrolled content; a drag continues only while drag event args are present.
        /// </summary>
        private void OnScrollChanged (object sender, ScrollChangedEventArgs e) {
            if (State is AppointmentResizeMouseInputState) {
                CalculateCurrentHitInfos ();
                ((AppointmentResizeMouseInputState)State).OnMouseMove (CurrentMouseEventArgs);
            }
            if (State is AppointmentDragMouseInputStateBase && CurrentDragEventArgs != null)
                ((AppointmentDragMouseInputStateBase)State).ContinueDragForOfficeScroll ();
        }
        /// <summary>
        /// Looks up the visible viewers named scrollViewer and allDayScrollViewer in that order;
        /// the first found becomes primary, and its hot zones are built for the active view and
        /// grouping.
        /// </summary>
        internal void ActivateOfficeScroll () {
            IList<SchedulerScrollViewer> viewers = GetOrderedScrollViewers (GetVisibleScrollViewers (), new string[] { "scrollViewer", "allDayScrollViewer" });
            if (viewers == null || viewers.Count == 0)
                return;
            PrimaryScrollViewer = viewers[0];
            if (viewers.Count == 2)
                SecondaryScrollViewer = viewers[1];
            ScrollViewerHotZoneInfos = PrimaryScrollViewer == null? null : PrimaryScrollViewer.CreateHotZoneInfos(scheduler.ActiveView, scheduler.GroupType);
        }
        /// <summary>
        /// Returns null when the scheduler has no scroll viewers at all; otherwise returns only the
        /// visible ones.
        /// </summary>
        protected virtual IEnumerable<SchedulerScrollViewer> GetVisibleScrollViewers() {
            IEnumerable<SchedulerScrollViewer> viewers = DevExpress.Mvvm.UI.LayoutTreeHelper.GetVisualChildren(scheduler).OfType<SchedulerScrollViewer>();
            if (viewers != null && viewers.Count() != 0)
                return viewers.Where(v => v.IsVisible);
            return null;
        }

        /// <summary>
        /// The loop stops at the first name without a valid viewer, so the all-day viewer is used
        /// only when the main viewer was found first.
        /// </summary>
        IList<SchedulerScrollViewer> GetOrderedScrollViewers(IEnumerable<SchedulerScrollViewer> viewers, string[] scrollViewerNames) {
            if (viewers == null || viewers.Count() == 0)
                return null;
            IList<SchedulerScrollViewer> result = new List<SchedulerScrollViewer>();
            SchedulerScrollViewer currentViewer;
            foreach (string name in scrollViewerNames) {
                currentViewer = viewers.Where(v => v.Name == name).FirstOrDefault();
                if (!CheckValidScrollViewer(currentViewer))
                    break;
                result.Add(currentViewer);
            }
            return result;
        }
        /// <summary>
        /// A viewer qualifies only when its content is a ScrollPanelPresenter.
        /// </summary>
        private bool CheckValidScrollViewer(SchedulerScrollViewer scrollViewer) {
            if (scrollViewer == null)
                return false;
            object contentPresenter = scrollViewer.Content;
            return contentPresenter != null && contentPresenter as ScrollPanelPresenter != null;
        }
    }
}
