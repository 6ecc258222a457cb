/*
 * Builds the go-to-date dialog. The layout class names the CSS class and the client init function,
 * takes its settings from the scheduler's OptionsForms.DialogLayoutSettings.GotoDateDialog, and
 * fills the view model by calling Load with the scheduler. The settings class supplies the default
 * layout: a main group with the date and view-type fields, then a buttons group with OK and
 * Cancel.
 */
using System;
using System.Text;
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	/// <summary>
	/// The generic parameter lets a derived view model type reuse this layout, as long as it
	/// derives from GotoDateDialogViewModel of itself.
	/// </summary>
	public class GotoDateDialogLayout<TViewModel> : DialogLayoutBase<TViewModel>
		where TViewModel : GotoDateDialogViewModel<TViewModel> {
		public GotoDateDialogLayout(ASPxScheduler scheduler) : base(scheduler) {}
		/// <summary>
		/// Adds a dialog-specific class after the base classes, so the shared dialog styling still
		/// applies.
		/// </summary>
		protected override string DialogCssClass { get { return base.DialogCssClass + " dxsc-dialog-goto-date"; } }
		protected override string GetDialogInitClientFunc() {
			return "ASPx.SchedulerGlobals.InitializeGotoDateForm";
		}
		protected override IDialogLayoutSettings GetLayoutSettings() {
			return Scheduler.OptionsForms.DialogLayoutSettings.GotoDateDialog;
		}
		/// <summary>
		/// Sealed so that derived layouts cannot skip loading the model from the scheduler.
		/// </summary>
		protected sealed override void PrepareModel(TViewModel model) {
			model.Load(Scheduler);
		}
	}
	/// <summary>
	/// The closed form used with the standard view model.
	/// </summary>
	public class GotoDateDialogLayout : GotoDateDialogLayout<GotoDateDialogViewModel> {
		public GotoDateDialogLayout(ASPxScheduler scheduler) : base(scheduler) { }
	}
}
namespace DevExpress.Web.ASPxScheduler {
	using System;
	using System.Text;
	using System.Linq.Expressions;
	using DevExpress.Utils;
	using DevExpress.Web.Internal.LayoutBuilder;
	using DevExpress.Web.ASPxScheduler.Dialogs;
	using DevExpress.Web.ASPxScheduler.Localization;
	public class GotoDateDialogLayoutElementCollection : DialogLayoutElementCollection<GotoDateDialogViewModel> {
		/// <summary>
		/// The first argument is the button name, and the second is the localized caption shown to
		/// the user.
		/// </summary>
		public DialogFieldGroup CreateDefaultButtonsGroup() {
			return CreateGroup("ButtonsGroup", (g) =>
			{
				g.LayoutElements.CreateButtonGroup(btnGroup =>
				{
					btnGroup.Buttons.CreateButton("Ok", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk));
					btnGroup.Buttons.CreateButton("Cancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel));
				});
			});
		}
	}
	public class GotoDateDialogLayoutSettings : DialogLayoutSettings<GotoDateDialogViewModel, GotoDateDialogLayoutElementCollection> {
		public GotoDateDialogLayoutSettings(ASPxSchedulerDialogLayoutSettings settingContainer) : base(null) {
		}
		/// <summary>
		/// Each field is bound by a lambda to a view-model property, so Date and ViewType here must
		/// match the property names and types on GotoDateDialogViewModel.
		/// </summary>
		protected override void PopulateDefaultLayoutElements(GotoDateDialogLayoutElementCollection result) {
			result.CreateGroup("MainGroup", (g) =>
			{
				g.LayoutElements.CreateField<DateTime>(m => m.Date);
				g.LayoutElements.CreateField<int>(m => m.ViewType);
			});
			result.CreateDefaultButtonsGroup();
		}
	}
}
