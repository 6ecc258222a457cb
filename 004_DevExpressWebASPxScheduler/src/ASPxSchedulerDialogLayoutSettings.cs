/*
 * Holds the layout settings for six scheduler dialogs: appointment, recurrence, reminder,
 * go-to-date, recurrent-appointment delete and recurrent-appointment edit. The constructor builds
 * every child settings object up front and hands each one this container. Assign copies another
 * container into this one child by child. The designer attributes make each child persist as a
 * nested markup element whose contents, not its reference, are serialized.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System.ComponentModel;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Web.Internal.LayoutBuilder;
	using DevExpress.Web.ASPxScheduler;
	public class ASPxSchedulerDialogLayoutSettings : PropertiesBase {
		/// <summary>
		/// All six children are created here and their setters are private, so after construction
		/// every dialog property is non-null and keeps the same object for the container's
		/// lifetime.
		/// </summary>
		protected ASPxSchedulerDialogLayoutSettings(IPropertiesOwner owner) : base(owner) {
			AppointmentDialog = new AppointmentDialogLayoutSettings(this);
			RecurrenceDialog = new RecurrenceDialogLayoutSettings(this);
			ReminderDialog = new ReminderDialogLayoutSettings(this);
			GotoDateDialog = new GotoDateDialogLayoutSettings(this);
			RecurrentAppointmentDeleteDialog = new RecurrentAppointmentDeleteDialogLayoutSettings(this);
			RecurrentAppointmentEditDialog = new RecurrentAppointmentEditDialogLayoutSettings(this);
		}
		/// <summary>
		/// The public parameterless form passes a null owner, which lets the settings be created on
		/// their own, for example from markup.
		/// </summary>
		public ASPxSchedulerDialogLayoutSettings() : this(null) { }
		/// <summary>
		/// InnerProperty together with DesignerSerializationVisibility.Content makes the settings
		/// persist as a child element whose properties are written out. MergableProperty(false)
		/// stops the property grid from merging it across several selected controls.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), Description("Provides access to the appointment dialog layout settings."), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public AppointmentDialogLayoutSettings AppointmentDialog { get; private set; }
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to the corresponding dialog's layout settings.")]
		public RecurrenceDialogLayoutSettings RecurrenceDialog { get; private set; }
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to the reminder dialog’s layout settings.")]
		public ReminderDialogLayoutSettings ReminderDialog { get; private set; }
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to the \"Go To Date\" dialog layout settings.")]
		public GotoDateDialogLayoutSettings GotoDateDialog { get; private set; }
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to the corresponding dialog's layout settings.")]
		public RecurrentAppointmentDeleteDialogLayoutSettings RecurrentAppointmentDeleteDialog { get; private set; }
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to the corresponding dialog's layout settings.")]
		public RecurrentAppointmentEditDialogLayoutSettings RecurrentAppointmentEditDialog { get; private set; }
		/// <summary>
		/// The base state is copied first. When the source is also an
		/// ASPxSchedulerDialogLayoutSettings, each child copies its counterpart into itself, so the
		/// existing child objects stay in place rather than being replaced. A source of any other
		/// type, or null, gets past the cast as null, and only the base copy applies.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			ASPxSchedulerDialogLayoutSettings some = source as ASPxSchedulerDialogLayoutSettings;
			if (some != null) {
				AppointmentDialog.Assign(some.AppointmentDialog);
				GotoDateDialog.Assign(some.GotoDateDialog);
				RecurrenceDialog.Assign(some.RecurrenceDialog);
				RecurrentAppointmentDeleteDialog.Assign(some.RecurrentAppointmentDeleteDialog);
				RecurrentAppointmentEditDialog.Assign(some.RecurrentAppointmentEditDialog);
				ReminderDialog.Assign(some.ReminderDialog);
			}
		}
	}
}
