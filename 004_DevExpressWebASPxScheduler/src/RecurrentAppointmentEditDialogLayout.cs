/*
 * Layout and view model of the dialog that asks whether to open a whole recurring series or one
 * occurrence. The settings lay out a seven-column group holding a warning image, the confirmation
 * text and the action choice, then an OK/Cancel button group. Load fills the confirmation from the
 * edited appointment's subject. It offers the series (1) and occurrence (2) choices, with series
 * preselected.
 */
using System;
using System.ComponentModel;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web;

namespace DevExpress.Web.ASPxScheduler {
	public class RecurrentAppointmentEditDialogLayoutElementCollection : DialogLayoutElementCollection<RecurrentAppointmentEditDialogViewModel> {
		public DialogFieldGroup CreateDefaultButtonsGroup() {
			// Each button gets a fixed id, Ok or Cancel, and a caption from the localizer.
			return CreateGroup("ButtonsGroup", buttonsGroup => buttonsGroup.LayoutElements.CreateButtonGroup(dialogButtonGroup => {
				dialogButtonGroup.Buttons.CreateButton("Ok", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk));
				dialogButtonGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel));
			}));
		}
	}
	public class RecurrentAppointmentEditDialogLayoutSettings : DialogLayoutSettings<RecurrentAppointmentEditDialogViewModel, RecurrentAppointmentEditDialogLayoutElementCollection> {
		public RecurrentAppointmentEditDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer)
			: base(null) {
		}
		protected override void PopulateDefaultLayoutElements(RecurrentAppointmentEditDialogLayoutElementCollection result) {
			result.CreateGroup("MainGroup", mainGroup => {
				mainGroup.IsAdaptive = false;
				// Seven columns: next to the image, the confirm field's span of six fills the
				// first row, and the action field's span of seven gives it a row of its own.
				mainGroup.ColCount = 7;
				mainGroup.LayoutElements.CreateWebControlContainer().SetupControl<ASPxImage>(image => {
					image.ID = "statusInfoImage";
					image.CssClass = "dxsc-warning";
				});
				mainGroup.LayoutElements.CreateField(m => m.Confirm, f => {
					f.ColSpan = 6;
					f.Width = Unit.Percentage(78);
				});
				mainGroup.LayoutElements.CreateField(m => m.Action, f => {
					f.ColSpan = 7;
				});
			});
			result.CreateDefaultButtonsGroup();
		}
	}
}
namespace DevExpress.Web.ASPxScheduler.Dialogs{
	public abstract class RecurrentAppointmentEditDialogViewModel<T> : DialogViewModel<T>, IRecurrentAppointmentEditDialogViewModel where T : RecurrentAppointmentEditDialogViewModel<T> {
		[Description("")]
		public virtual string Confirm { get; protected set; }
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.RadioButtonList)]
		[Description("")]
		public virtual int Action { get; set; }
		public override void Load(ASPxScheduler control) {
			DialogTitle = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_OpenRecurrentApt);
			Appointment editedAppointment = control.GetEditedAppointment();
			// Without an edited appointment, Confirm keeps its previous value while the title and
			// choices are still set.
			if (editedAppointment != null) {
				Confirm = String.Format(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ConfirmEdit), editedAppointment.Subject);
			}
			SetDataItemsFor(m => m.Action, addDataItemDelegate => {
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_Series), 1);
				addDataItemDelegate(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_Occurrence), 2);
			});
			// Preselects 1, the series option; 1 and 2 are the values paired with each caption
			// above, not list indexes.
			Action = 1;
		}
	}
	public class RecurrentAppointmentEditDialogViewModel : RecurrentAppointmentEditDialogViewModel<RecurrentAppointmentEditDialogViewModel> {
	}
}
