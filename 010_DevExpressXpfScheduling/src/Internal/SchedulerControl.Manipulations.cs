/*
 * Tracks the view models of appointments being dragged or resized in a scheduler, alongside the
 * inplace editor state. Update stores either one view model or a primary one followed by secondary
 * ones, and Clear closes the editor and drops them. The queries report whether an appointment is
 * among the tracked view models and whether every one of them has conflicts.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Mvvm.Native;
namespace DevExpress.Xpf.Scheduling.Internal {
	public class AppointmentItemChangeHelper {
		readonly SchedulerControl scheduler;
		public AppointmentItemChangeHelper(SchedulerControl scheduler) {
			this.scheduler = scheduler;
		}
		internal SchedulerControl Scheduler { get { return scheduler; } }
		internal IEnumerable<AppointmentDragResizeViewModel> AppointmentDragResizeViewModels { get; set; }
		internal bool IsActivatedInplaceEditor { get { return Scheduler.InplaceEditorController.InplaceEditorViewModel != null; } }
		internal bool HasAppointmentDragResizeViewModels { get { return AppointmentDragResizeViewModels != null && AppointmentDragResizeViewModels.Count() > 0; } }
		/// <summary>
		/// This is false when nothing is tracked; otherwise it is true only if each view model has
		/// conflicts, so two tracked with one conflicting gives false.
		/// </summary>
		public bool HasAllDragResizeConflicts {
			get {
				if(!HasAppointmentDragResizeViewModels)
					return false;
				foreach(AppointmentDragResizeViewModel viewModel in AppointmentDragResizeViewModels)
					if(!viewModel.HasConflicts)
						return false;
				return true;
			}
		}
		internal void Update(AppointmentDragResizeViewModel viewModel) {
			if(viewModel != null)
				viewModel.Scheduler.AppointmentChangeHelper.AppointmentDragResizeViewModels = viewModel.Yield();
		}
		internal void Update(AppointmentDragResizeViewModel primaryViewModel, IEnumerable<AppointmentDragResizeViewModel> secondaryViewModels) {
			// A null primary leaves the tracked set unchanged, even when secondary view models are
			// given.
			if(primaryViewModel == null)
				return;
			IEnumerable<AppointmentDragResizeViewModel> viewModels;
			if(secondaryViewModels != null)
				viewModels = primaryViewModel.Yield().Concat(secondaryViewModels);
			else
				viewModels = primaryViewModel.Yield();
			primaryViewModel.Scheduler.AppointmentChangeHelper.AppointmentDragResizeViewModels = viewModels;
		}
		internal void Clear() {
			Scheduler.InplaceEditorController.Close();
			AppointmentDragResizeViewModels = null;
		}
		internal bool IsAppointmentCurrentlyEdited(AppointmentItem appointment) {
			return HasAppointmentDragResizeViewModels && AppointmentDragResizeViewModels.Where(viewModel => viewModel.Appointment == appointment).FirstOrDefault() != null;
		}
	}
}
