/*
 * Mouse states that select a pressed appointment, in two variants: single selection replaces the
 * selection, and multiple selection extends it. Initialize must run before Start to record the
 * press point, side, appointment and cell, and whether the appointment was already selected. Start
 * commits any open inplace editor and selects only an appointment that was not already selected.
 * On release of a left press on an already selected appointment, Ctrl removes it from the
 * selection; otherwise the inplace editor opens.
 */
using System;
using System.Linq;
using System.Windows;
using System.Windows.Input;
using DevExpress.XtraScheduler;
using DevExpress.Xpf.Scheduling.Drawing;
using DevExpress.Xpf.Scheduling.Adapters;
using DevExpress.Xpf.Scheduling.Themes;
using DevExpress.Mvvm.Native;
using DevExpress.Utils;
using DevExpress.Xpf.Scheduling.Internal;
namespace DevExpress.Xpf.Scheduling.Input {
	#region AppointmentSelectionMouseInputStateBase
	abstract class AppointmentSelectionMouseInputStateBase : SchedulerMouseInputState {
		System.Windows.Point pressedHitPoint;
		ResizedSide? pressedResizedSide;
		AppointmentItem pressedAppointment;
		DateTimeRangeResource pressedCellSelection;
		bool isLeftButtonPressed;
		bool isAppointmentSelectedOnStart;
		protected AppointmentSelectionMouseInputStateBase(SchedulerMouseInputHandler mouseHandler)
			: base(mouseHandler) {
		}
		internal System.Windows.Point PressedHitPoint { get { return pressedHitPoint; } }
		internal ResizedSide? PressedResizedSide { get { return pressedResizedSide; } }
		internal AppointmentItem PressedAppointment { get { return pressedAppointment; } }
		internal DateTimeRangeResource PressedCellSelection { get { return pressedCellSelection; } }
		internal bool IsAppointmentSelectedOnStart { get { return isAppointmentSelectedOnStart; } }
		internal bool IsLeftButtonPressed { get { return isLeftButtonPressed; } }
		internal virtual void Initialize(System.Windows.Point pressedHitPoint, ResizedSide? pressedResizedSide, AppointmentItem pressedAppointment, DateTimeRangeResource pressedCellSelection) {
			this.pressedHitPoint = pressedHitPoint;
			this.pressedResizedSide = pressedResizedSide;
			this.pressedAppointment = pressedAppointment;
			this.pressedCellSelection = pressedCellSelection;
			isLeftButtonPressed = MouseHandler.LeftButtonPressed;
			// This is captured at press time so OnMouseUp can tell a press on an appointment that
			// was already selected from one that only now selected it.
			isAppointmentSelectedOnStart = MouseHandler.Scheduler.SelectedAppointments.Contains(pressedAppointment);
		}
		public override void Start() {
			MouseHandler.Scheduler.InplaceEditorController.CommitIfOpened();
			// With no appointment selected, the cell selection is cleared before the new selection
			// is made.
			if(Scheduler.SelectedAppointments.Count == 0)
				Scheduler.CellSelectionController.ClearSelection();
			// An already selected appointment is not reselected here, which keeps any other
			// selected appointments; a press with neither the left nor the right button selects
			// nothing.
			if(!isAppointmentSelectedOnStart && (MouseHandler.LeftButtonPressed || MouseHandler.RightButtonPressed))
				SelectCore();
		}
		protected abstract void SelectCore();
		public override void OnMouseUp(MouseEventArgs e) {
			// A right press, or a press that only now selected the appointment, ends here without
			// editing or deselecting.
			if(!isLeftButtonPressed || !isAppointmentSelectedOnStart)
				return;
			if(MouseHandler.IsCtrlPressed)
				Scheduler.AppointmentSelectionController.RemoveAppointmentSelection(pressedAppointment);
			else if(!Scheduler.AppointmentChangeHelper.IsActivatedInplaceEditor)
				Scheduler.ShowInplaceEditor();
		}
	}
	#endregion
	#region AppointmentSingleSelectionMouseInputState
	class AppointmentSingleSelectionMouseInputState : AppointmentSelectionMouseInputStateBase {
		public AppointmentSingleSelectionMouseInputState(SchedulerMouseInputHandler mouseHandler)
			: base(mouseHandler) {
		}
		protected override void SelectCore() {
			Scheduler.AppointmentSelectionController.SelectSingleAppointment(PressedAppointment);
			// The pressed cell is optional; when it is present, the cell selection is set to that
			// cell's interval and resource.
			if(PressedCellSelection != null)
				Scheduler.CellSelectionController.SetSelection(PressedCellSelection.Interval, PressedCellSelection.Resource);
		}
	}
	#endregion
	#region AppointmentsMultipleSelectionMouseInputState
	class AppointmentsMultipleSelectionMouseInputState : AppointmentSelectionMouseInputStateBase {
		public AppointmentsMultipleSelectionMouseInputState(SchedulerMouseInputHandler mouseHandler)
			: base(mouseHandler) {
		}
		protected override void SelectCore() {
			Scheduler.AppointmentSelectionController.ContinueSelectionAppointment(PressedAppointment);
			if(PressedCellSelection != null) {
				// The cell selection restarts at the pressed cell when there is no selected
				// interval or resource, or when grouping is on and the pressed cell belongs to
				// another resource. Otherwise it extends to the pressed interval. For example,
				// with grouping on and resource A selected, pressing an appointment in a cell of
				// resource B resets the selection to B's cell.
				if(Scheduler.SelectedInterval.IsEmpty || Scheduler.SelectedResource == null || 
					(Scheduler.GroupType != SchedulerGroupType.None && !Scheduler.SelectedResource.Id.Equals(PressedCellSelection.Resource.Id)))
					Scheduler.CellSelectionController.SetSelection(PressedCellSelection.Interval, PressedCellSelection.Resource);
				else
					Scheduler.CellSelectionController.ContinueSelection(PressedCellSelection.Interval, false);
			}
		}
	}
	#endregion
}
