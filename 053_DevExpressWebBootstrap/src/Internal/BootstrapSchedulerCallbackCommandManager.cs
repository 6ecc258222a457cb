/*
 * Swaps the scheduler's in-place appointment editor callback commands for versions that read their
 * data from a view model. The command manager's two factory overrides return the Bootstrap
 * commands. Each command finds the edit form by `FormId` under the scheduler, caches that form's
 * view model, and serves `Start`, `End`, resource IDs and the controller values from it. The two
 * command classes contain the same logic for the edit-form and save callbacks.
 */
using System;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerCallbackCommandManager : SchedulerCallbackCommandManager {
		/// <summary>
		/// The constructor only accepts a `BootstrapScheduler`, so this cast holds for the base
		/// control.
		/// </summary>
		protected BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BootstrapSchedulerCallbackCommandManager(BootstrapScheduler scheduler) : base(scheduler) { }
		protected override AppointmentInplaceEditorEditFormCallbackCommand CreateAppointmentInplaceEditorEditFormCallbackCommand() {
			return new BSAppointmentInplaceEditorEditFormCallbackCommand(Control);
		}
		protected override AppointmentInplaceEditorSaveCallbackCommand CreateAppointmentInplaceEditorSaveCallbackCommand() {
			return new BSAppointmentInplaceEditorSaveCallbackCommand(Control);
		}
	}
	public class BSAppointmentInplaceEditorEditFormCallbackCommand : AppointmentInplaceEditorEditFormCallbackCommand {
		/// <summary>
		/// Cached on first access through `ViewModel`, so the form lookup happens at most once per
		/// command instance.
		/// </summary>
		AppointmentInplaceEditDialogViewModel viewModel;
		public BSAppointmentInplaceEditorEditFormCallbackCommand(BootstrapScheduler scheduler) : base(scheduler) { }
		public override DateTime Start { get { return ViewModel.Start; } }
		public override DateTime End { get { return ViewModel.End; } }
		/// <summary>
		/// Requires that a control with `FormId` exists under `Control` and implements
		/// `IViewModelOwner&lt;AppointmentInplaceEditDialogViewModel&gt;`; otherwise the cast or
		/// the `GetViewModel` call throws.
		/// </summary>
		protected AppointmentInplaceEditDialogViewModel ViewModel {
			get {
				if (viewModel == null)
					viewModel = ((IViewModelOwner<AppointmentInplaceEditDialogViewModel>)FindControlHelper.LookupControlRecursive(Control, FormId, null)).GetViewModel();
				return viewModel;
			}
		}
		/// <summary>
		/// The view model writes its edited values into the base command's `Controller`.
		/// </summary>
		protected internal override void AssignControllerValues() {
			ViewModel.Save(Controller);
		}
		protected internal override void ParseBehindAppointmentData() {
			// Appends to the existing `ResourceIds` instead of replacing them, so calling this
			// twice would duplicate the entries.
			ResourceIds.AddRange(ViewModel.ResourceIds);
		}
	}
	/// <summary>
	/// Same view-model-backed logic as the edit-form command, applied to the save callback.
	/// </summary>
	public class BSAppointmentInplaceEditorSaveCallbackCommand : AppointmentInplaceEditorSaveCallbackCommand {
		AppointmentInplaceEditDialogViewModel viewModel;
		public BSAppointmentInplaceEditorSaveCallbackCommand(BootstrapScheduler scheduler) : base(scheduler) { }
		public override DateTime Start { get { return ViewModel.Start; } }
		public override DateTime End { get { return ViewModel.End; } }
		protected AppointmentInplaceEditDialogViewModel ViewModel {
			get {
				if (viewModel == null)
					viewModel = ((IViewModelOwner<AppointmentInplaceEditDialogViewModel>)FindControlHelper.LookupControlRecursive(Control, FormId, null)).GetViewModel();
				return viewModel;
			}
		}
		protected internal override void AssignControllerValues() {
			ViewModel.Save(Controller);
		}
		protected internal override void ParseBehindAppointmentData() {
			ResourceIds.AddRange(ViewModel.ResourceIds);
		}
	}
}
