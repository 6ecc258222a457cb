/*
 * Mouse state that drives the resizing of one side of a pressed appointment. StartCore creates a
 * resize controller from the active view for that side and marks the state as initializing. The
 * first mouse move far enough from the press point captures the mouse and starts the resize, and
 * later moves continue it. Mouse up commits at the current hit info. If the controller refuses to
 * start, the state cancels and hands control back to the default state.
 */
using System.Windows;
using System.Windows.Input;
using DevExpress.XtraScheduler;
using DevExpress.Mvvm.Native;
using DevExpress.Utils;
using DevExpress.Xpf.Scheduling.Internal;
namespace DevExpress.Xpf.Scheduling.Input {
	class AppointmentResizeMouseInputState : AppointmentDragResizeMouseInputStateBase {
		readonly AppointmentItem pressedAppointment;
		readonly Point pressedHitPoint;
		readonly ResizedSide resizedSide;
		AppointmentResizeController controller;
		public AppointmentResizeMouseInputState(SchedulerMouseInputHandler mouseInput, Point pressedHitPoint, AppointmentItem pressedAppointment, ResizedSide resizedSide)
			: base(mouseInput) {
				Guard.ArgumentNotNull(pressedAppointment, "pressedAppointment");
			this.pressedAppointment = pressedAppointment;
			this.pressedHitPoint = pressedHitPoint;
			this.resizedSide = resizedSide;
		}
		protected Point PressedHitPoint { get { return pressedHitPoint; } }
		internal AppointmentItem PressedAppointment { get { return pressedAppointment; } }
		protected override void StartCore() {
			// The controller is created here rather than in the constructor, so OnMouseUp and
			// OnCancelState depend on StartCore having run first.
			controller = Scheduler.ActiveView.CreateResizeController(resizedSide);
			controller.Init(Scheduler, pressedAppointment);
			DragStateMode = AppointmentDragStateMode.Initialize;
		}
		public override void OnMouseMove(MouseEventArgs e) {
			if(IsInitialized) {
				// Until the base check on the press point allows a start, moves are ignored and
				// nothing is captured.
				if(CanInternalStartDragResizeByPosition(pressedHitPoint)) {
					CaptureMouse();
					if(BeginResize()) DragStateMode = AppointmentDragStateMode.Do; 
					else {
						OnCancelState();
						MouseHandler.SwitchToDefaultState();
					}
				}
			} else if(DragStateMode == AppointmentDragStateMode.Do) ContinueResize();
		}
		public override void OnMouseUp(MouseEventArgs e) {
			// The mode becomes Cancel before the commit, so moves arriving after release match
			// neither branch of OnMouseMove.
			DragStateMode = AppointmentDragStateMode.Cancel;
			controller.CommitResize(CurrentHitInfo);
			ReleaseMouseCapture();
		}
		public override void OnCancelState() {
			DragStateMode = AppointmentDragStateMode.Cancel;
			controller.CancelResize();
			ReleaseMouseCapture();
		}
		protected virtual bool BeginResize() {
			return controller.StartResize(LayoutHitInfo);
		}
		protected virtual void ContinueResize() {
			controller.ContinueResize(LayoutHitInfo);
		}
		protected virtual void CaptureMouse() {
			// The flag is true only around the capture call, so a capture request re-entering
			// during it returns early.
			if(MouseHandler.IsMouseCapturing) return;
			MouseHandler.IsMouseCapturing = true;
			Scheduler.SchedulerRootCaptureMouse();
			MouseHandler.IsMouseCapturing = false;
		}
		protected virtual void ReleaseMouseCapture() {
			Scheduler.SchedulerRootReleaseMouseCapture();
		}
	}
}
