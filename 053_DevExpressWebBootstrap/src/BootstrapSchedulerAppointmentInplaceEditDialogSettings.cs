/*
 * Configures the scheduler's in-place appointment editor for Bootstrap rendering. The view model
 * copies subject, start, end and resource ids from an AppointmentFormController when loaded,
 * styles the dialog's buttons by ID, and writes back only the subject on save. The settings class
 * sets a medium popup size and builds an AppointmentInplaceEditDialogLayout for the container's
 * scheduler. UseViewModel lets callers switch to a derived view model type; it creates new typed
 * settings and stores them as CurrentSettings.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Web.UI;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Layout element collection bound to the non-generic view model; the non-generic settings
	/// class at the end of the file uses it as its layout type.
	/// </summary>
	public class AppointmentInplaceEditBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<AppointmentInplaceEditDialogViewModel> { }
	/// <summary>
	/// T is the concrete derived view model itself, as in the non-generic subclass below, so
	/// members typed by T refer to the caller's own model type.
	/// </summary>
	public abstract class AppointmentInplaceEditDialogViewModel<T> : DialogViewModelBase<T> where T : AppointmentInplaceEditDialogViewModel<T> {
		public AppointmentInplaceEditDialogViewModel() {
			// The list starts empty so Load can append to it without a null check.
			ResourceIds = new List<object>();
		}
		/// <summary>
		/// The subject is edited in a text box with an empty caption.
		/// </summary>
		[SchedulerDialogFieldViewSettings(Caption = "", EditorType = DialogFieldEditorType.TextBox)]
		public virtual string Subject { get; set; }
		public virtual DateTime Start { get; set; }
		public virtual DateTime End { get; set; }
		public virtual List<object> ResourceIds { get; set; }
		public virtual void Load(AppointmentFormController controller) {
			Subject = controller.Subject;
			Start = controller.Start;
			End = controller.End;
			// AddRange appends to whatever the list already holds, so calling Load twice on one
			// instance duplicates the ids.
			ResourceIds.AddRange(System.Linq.Enumerable.ToList(controller.ResourceIds));
			// The delegate receives BootstrapButton controls and chooses a render option by ID;
			// the IDs match the ones CreateButtonGroup creates.
			base.PrepareControl<BootstrapButton>(delegate(BootstrapButton btn) {
				if(btn.ID == "btnEditForm") {
					btn.SettingsBootstrap.RenderOption = BootstrapRenderOption.Link;
					// The button that opens the full edit form is hidden on the client when the
					// scheduler's appointment form visibility is None.
					btn.ClientVisible = controller.Control.OptionsForms.AppointmentFormVisibility != SchedulerFormVisibility.None;
				}
				if(btn.ID == "btnSave") {
					btn.SettingsBootstrap.RenderOption = BootstrapRenderOption.Primary;
				}
				if(btn.ID == "btnCancel") {
					btn.SettingsBootstrap.RenderOption = BootstrapRenderOption.Secondary;
				}
					// This line sits outside the ID checks, so every button passed to the delegate
					// becomes small, including buttons with other IDs.
					btn.SettingsBootstrap.Sizing = BootstrapSizing.Small;
			});
		}
		/// <summary>
		/// Only Subject is written back; changes to Start, End or ResourceIds on the model do not
		/// reach the controller.
		/// </summary>
		public virtual void Save(AppointmentFormController controller) {
			controller.Subject = Subject;
		}
	}
	public class AppointmentInplaceEditDialogViewModel : AppointmentInplaceEditDialogViewModel<AppointmentInplaceEditDialogViewModel> { }
	public class BootstrapSchedulerAppointmentInplaceEditDialogSettings<TViewModel, TLayoutElements> : BootstrapSchedulerDialogSettings<TViewModel, TLayoutElements>
		where TViewModel : AppointmentInplaceEditDialogViewModel<TViewModel>
		where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
		public BootstrapSchedulerAppointmentInplaceEditDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer, Func<TViewModel> create)
			: base(settingsContainer, create) {
			// Medium matches the DefaultValue attribute on PopupWindowSize, so a freshly built
			// instance counts as unchanged for persistence.
			PopupWindowSize = BootstrapDialogSizing.Medium;
		}
		public BootstrapSchedulerAppointmentInplaceEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>()
			where T : AppointmentInplaceEditDialogViewModel<T>, new() {
			return UseViewModel<T>(() => new T());
		}
		public BootstrapSchedulerAppointmentInplaceEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> UseViewModel<T>(Func<T> create)
			where T : AppointmentInplaceEditDialogViewModel<T>{
			// The new settings share this object's container and use the caller's factory; once
			// stored as CurrentSettings, they are the object the caller configures through the
			// return value.
			BootstrapSchedulerAppointmentInplaceEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>> settings = new BootstrapSchedulerAppointmentInplaceEditDialogSettings<T, BootstrapDialogLayoutElementCollection<T>>(SettingsContainer, create);
			CurrentSettings = settings;
			return settings;
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.Attribute),
		DefaultValue(BootstrapDialogSizing.Medium), Category("Styles"), NotifyParentProperty(true)]
		public override BootstrapDialogSizing PopupWindowSize {
			// The override only adds designer and persistence attributes; the value itself is
			// still stored by the base class.
			get { return base.PopupWindowSize; }
			set { base.PopupWindowSize = value; }
		}
		protected override DevExpress.Web.Internal.LayoutBuilder.DialogControl CreateDialogControlForViewModel() {
			return new Internal.AppointmentInplaceEditDialogLayout<TViewModel>(SettingsContainer.Scheduler);
		}
		private static void SetFieldColSpan(BootstrapDialogField<TViewModel> field) {
			BootstrapDialogUtils.SetColSpan(field, 12, 12);
		}
		private static void CreateButtonGroup(BootstrapDialogButtonGroup group) {
			// The group gets the same 12 and 12 column spans as a single field, and the name
			// btnGroup.
			BootstrapDialogUtils.SetColSpan(group, 12, 12);
			group.Name = "btnGroup";
			// The button IDs created here are the ones Load checks when it assigns render options.
			group.Buttons.CreateButton("btnEditForm", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.InplaceEditor_EditFormButton));
			group.Buttons.CreateButton("btnSave", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.InplaceEditor_SaveButton));
			group.Buttons.CreateButton("btnCancel", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.InplaceEditor_CancelButton));
		}
	}
	public class BootstrapSchedulerAppointmentInplaceEditDialogSettings : BootstrapSchedulerAppointmentInplaceEditDialogSettings<AppointmentInplaceEditDialogViewModel, AppointmentInplaceEditBootstrapDialogLayoutElementCollection> {
		public BootstrapSchedulerAppointmentInplaceEditDialogSettings(BootstrapSchedulerDialogsSettings settingsContainer)
			: base(settingsContainer, null) { }
	}
}
