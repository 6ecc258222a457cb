/*
 * Builds the dialog that asks whether to delete a whole recurring series or a single occurrence.
 * The layout class fills its view model through Load and takes its settings from the scheduler's
 * RecurrentAppointmentDeleteDialog. The settings class lays out an info image, the confirmation
 * text and an action radio list in a seven-column grid, followed by OK and Cancel. The view model
 * formats the confirmation from the edited appointment's subject and offers two actions.
 */
using System;
using System.Text;
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.ASPxScheduler.Dialogs;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	/// <summary>
	/// Same structure as the other dialog layouts: CSS class, client init function, settings
	/// source, and a sealed PrepareModel that calls Load.
	/// </summary>
	public class RecurrentAppointmentDeleteDialogLayout<TViewModel> : DialogLayoutBase<TViewModel>
		where TViewModel : RecurrentAppointmentDeleteDialogViewModel<TViewModel> {
		public RecurrentAppointmentDeleteDialogLayout(ASPxScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// The shared recur-apt-action class is also used by the edit dialog, and the action-delete
		/// class tells the two apart.
		/// </summary>
		protected override string DialogCssClass { get { return base.DialogCssClass + " dxsc-dialog-recur-apt-action dxsc-dialog-action-delete"; } }
		protected override string GetDialogInitClientFunc() {
			return "ASPx.SchedulerGlobals.InitializeRecurrentAppointmentDeleteActionForm";
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsForms.DialogLayoutSettings.RecurrentAppointmentDeleteDialog;
		}
		protected sealed override void PrepareModel(TViewModel model) {
			model.Load(Scheduler);
		}
	}
	/// <summary>
	/// The closed form used with the standard view model.
	/// </summary>
	public class RecurrentAppointmentDeleteDialogLayout : RecurrentAppointmentDeleteDialogLayout<RecurrentAppointmentDeleteDialogViewModel> {
		public RecurrentAppointmentDeleteDialogLayout(ASPxScheduler scheduler) : base(scheduler) { }
	}
}
namespace DevExpress.Web.ASPxScheduler {
	using System;
	using System.Linq.Expressions;
	using System.Text;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxScheduler.Dialogs;
	using DevExpress.Web.ASPxScheduler.Localization;
	using DevExpress.Web.Internal.LayoutBuilder;
	public class RecurrentAppointmentDeleteDialogLayoutElementCollection : DialogLayoutElementCollection<RecurrentAppointmentDeleteDialogViewModel> {
		/// <summary>
		/// The name comes first and the localized caption second; the client-side code may refer to
		/// the buttons by the names "Ok" and "Cancel".
		/// </summary>
		public DialogFieldGroup CreateDefaultButtonsGroup() {
			return CreateGroup("ButtonsGroup", (buttonsGroup) => {
				buttonsGroup.LayoutElements.CreateButtonGroup(dialogButtonGroup => {
					dialogButtonGroup.Buttons.CreateButton("Ok", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk));
					dialogButtonGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel));
				});
			});
		}
	}
	public class RecurrentAppointmentDeleteDialogLayoutSettings : DialogLayoutSettings<RecurrentAppointmentDeleteDialogViewModel, RecurrentAppointmentDeleteDialogLayoutElementCollection> {
		public RecurrentAppointmentDeleteDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer)
			: base(null) {
		}
		/// <summary>
		/// The main group is fixed at seven columns and is not adaptive. The confirmation spans
		/// five of them at 78% width, next to the image. The action list spans all seven, which
		/// forces it onto its own full row.
		/// </summary>
		protected override void PopulateDefaultLayoutElements(RecurrentAppointmentDeleteDialogLayoutElementCollection result) {
			result.CreateGroup("MainGroup", (mainGroup) => {
				mainGroup.IsAdaptive = false;
				mainGroup.ColCount = 7;
				// The image is a plain web control rather than a bound field, so it is found by
				// its ID and styled by the dxsc-info class.
				mainGroup.LayoutElements.CreateWebControlContainer().SetupControl<ASPxImage>(image => {
					image.ID = "statusInfoImage";
					image.CssClass = "dxsc-info";
				});
				mainGroup.LayoutElements.CreateField<string>(m => m.Confirm, (f) => {
					f.ColSpan = 5;
					f.Width = System.Web.UI.WebControls.Unit.Percentage(78);
				});
				mainGroup.LayoutElements.CreateField<int>(m => m.Action, (f) => {
					f.ColSpan = 7;
				});
			});
			result.CreateDefaultButtonsGroup();
		}
	}
}
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	using System;
	using System.ComponentModel;
	using System.Linq.Expressions;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxScheduler.Localization;
	/// <summary>
	/// The protected setter keeps Confirm a read-only text, filled only by Load; Action is the
	/// user's choice, posted back as an int.
	/// </summary>
	public abstract class RecurrentAppointmentDeleteDialogViewModel<T> : DialogViewModel<T>, IRecurrentAppointmentDeleteDialogViewModel where T : RecurrentAppointmentDeleteDialogViewModel<T> {
		[Description("")]
		public virtual string Confirm { get; protected set; }
		[Description(""), SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.RadioButtonList)]
		public virtual int Action { get; set; }
		public override void Load(ASPxScheduler control) {
			DialogTitle = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_DeleteRecurrentApt);
			var apt = control.GetEditedAppointment();
			// When there is no edited appointment, Confirm is not assigned here and keeps whatever
			// value it had.
			if(apt != null)
				Confirm = String.Format(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ConfirmDelete), apt.Subject);
			// The radio values are 1 for the whole series and 2 for a single occurrence. Code that
			// reads Action after the dialog closes relies on these numbers.
			SetDataItemsFor(m => m.Action, addDataItemDelegate => {
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_Series), 1);
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_Occurrence), 2);
			});
			// The whole series is preselected.
			Action = 1;
		}
	}
	public class RecurrentAppointmentDeleteDialogViewModel : RecurrentAppointmentDeleteDialogViewModel<RecurrentAppointmentDeleteDialogViewModel> { }
}
