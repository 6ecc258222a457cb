/*
 * Connects dialog field captions and help texts to the scheduler's localization string ids, and
 * declares the base view model that each scheduler dialog fills from the control through Load.
 */
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	internal class SchedulerDialogFieldViewSettingsAttribute : DialogFieldViewSettingsAttribute {
		public SchedulerDialogFieldViewSettingsAttribute() : base() {
		}
		/// <summary>
		/// Stores the id in the untyped base slot and casts it back on read, so callers work with
		/// the scheduler's own enum.
		/// </summary>
		public Localization.ASPxSchedulerStringId CaptionStringId {
			get { return (Localization.ASPxSchedulerStringId)CaptionStringIdBase; }
			set { CaptionStringIdBase = value; }
		}
		public Localization.ASPxSchedulerStringId HelpTextStringId {
			get { return (Localization.ASPxSchedulerStringId)HelpTextStringIdBase; }
			set { HelpTextStringIdBase = value; }
		}
		/// <summary>
		/// Resolves any stored caption or help id through the scheduler localizer after casting it
		/// to the scheduler string-id enum.
		/// </summary>
		protected override string GetLocalizedString(System.Enum value) {
			return Localization.ASPxSchedulerLocalizer.GetString((Localization.ASPxSchedulerStringId)value);
		}
	}
	public abstract class DialogViewModel<TCurrentViewModel> : DialogViewModelBase<TCurrentViewModel>
		where TCurrentViewModel : DialogViewModelBase {
		protected DialogViewModel() {
		}
		/// <summary>
		/// Called by each dialog layout's PrepareModel to set the title, values and choice lists
		/// from the scheduler before rendering.
		/// </summary>
		public abstract void Load(ASPxScheduler control);
	}
}
