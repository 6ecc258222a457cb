/*
 * Mouse state for dragging appointments within the scheduler. StartCore checks the position and
 * effects and, if they are valid, creates and initializes a drag controller from the active view;
 * otherwise the mode stays None. The first mouse move far enough from the press point starts the
 * internal drag on the controller and returns the handler to its default state. Drag enter and
 * continue calls then go through the controller, and each one reports None when no controller
 * exists.
 */
using System.Windows;
using System.Windows.Input;
using DevExpress.Xpf.Scheduling.Drawing;
using DevExpress.Xpf.Scheduling.Adapters;
using DevExpress.Xpf.Scheduling.Themes;
using DevExpress.XtraScheduler;
using DevExpress.Utils;
using DevExpress.Xpf.Scheduling.Internal;
namespace DevExpress.Xpf.Scheduling.Input {
	class InternalAppointmentDragMouseInputState : AppointmentDragMouseInputStateBase {
		readonly AppointmentItem pressedAppointment;
		readonly Point pressedHitPoint;
		public InternalAppointmentDragMouseInputState(SchedulerMouseInputHandler mouseHandler, Point pressedHitPoint, AppointmentItem pressedAppointment, DragDropEffects allowedEffects, DragDropKeyStates startKeyStates)
			: base(mouseHandler, allowedEffects, startKeyStates) {
				Guard.ArgumentNotNull(pressedAppointment, "pressedAppointment");
			this.pressedAppointment = pressedAppointment;
			this.pressedHitPoint = pressedHitPoint;
		}
		internal AppointmentItem PressedAppointment { get { return pressedAppointment; } }
		protected Point PressedHitPoint { get { return pressedHitPoint; } }
		public override void OnMouseMove(MouseEventArgs e) {
			// Nothing happens until the state is initialized, the pointer has moved enough from
			// the press point, and a controller exists.
			if(!IsInitialized || !CanInternalStartDragResizeByPosition(pressedHitPoint) || !HasController) return;
			DragStateMode = AppointmentDragStateMode.Do;
			Controller.StartInternalDrag(LayoutHitInfo, ActualEffects);
			MouseHandler.SwitchToDefaultState();
		}
		public override void OnDragEnter(DragEventArgs e) {
			if(HasController) {
				DragStateMode = AppointmentDragStateMode.Do;
				LastDragEffects = Controller.InternalDragEnter(LayoutHitInfo, ActualEffects);
				e.Effects = LastDragEffects;
			} else {
				// Without a controller the drag is refused, with the mode set to Cancel and the
				// effects set to None.
				DragStateMode = AppointmentDragStateMode.Cancel;
				LastDragEffects = DragDropEffects.None;
				e.Effects = LastDragEffects;
			}
		}
		protected override void StartCore() {
			if(AppointmentDragController.CheckValidInternalDrag(LayoutHitInfo, ActualEffects, AllowedEffects)) {
				Controller = Scheduler.ActiveView.CreateDragController();
				Controller.InternalInit(Scheduler, pressedAppointment, LayoutHitInfo, ActualEffects, AllowedEffects);
				DragStateMode = AppointmentDragStateMode.Initialize;
			} else DragStateMode = AppointmentDragStateMode.None;
		}
		protected override DragDropEffects CreateActualEffects() {
			// Ctrl requests a copy and anything else requests a move. If the requested effect is
			// not allowed the result is None; for example, Ctrl with only Move allowed gives None
			// rather than falling back to Move.
			if(CurrentKeyStates.HasFlag(DragDropKeyStates.ControlKey)) {
				if(AllowedEffects.HasFlag(DragDropEffects.Copy)) return DragDropEffects.Copy;
				else return DragDropEffects.None;
			} else {
				if(AllowedEffects.HasFlag(DragDropEffects.Move)) return DragDropEffects.Move;
				else return DragDropEffects.None;
			}
		}
		protected override DragDropEffects ContinueDrag() {
			if(HasController) {
				return Controller.ContinueInternalDrag(LayoutHitInfo, ActualEffects);
			} else return DragDropEffects.None;
		}
		protected override void ControllerFinish() {
			Controller.InternalFinish();
		}
	}
}
