/*
 * Holds the scheduler's seven views, from day to agenda, and exposes each through a typed property
 * that looks the view up by its SchedulerViewType and casts it. CreateViews builds every view
 * through an overridable factory method, passing the owning ASPxScheduler taken from the inner
 * control, and registers each in turn. Assign then copies settings from another repository one
 * view at a time. Each cast in a typed property expects the view stored under that type to be of
 * the matching class.
 */
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using System.Web.UI;
using DevExpress.XtraScheduler.Services;
using DevExpress.XtraScheduler.Services.Implementation;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
namespace DevExpress.Web.ASPxScheduler {
	#region SchedulerViewRepository
	public class SchedulerViewRepository : SchedulerViewTypedRepositoryBase<SchedulerViewBase> {
		public SchedulerViewRepository() {
		}
		/// <summary>
		/// The attributes make each view persist as nested page markup and serialize its contents
		/// rather than the reference; the property has no setter, so only the settings of the
		/// registered instance can change.
		/// </summary>
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Day View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public DayView DayView { get { return (DayView)this[SchedulerViewType.Day]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Work-Week View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public WorkWeekView WorkWeekView { get { return (WorkWeekView)this[SchedulerViewType.WorkWeek]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Week View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public WeekView WeekView { get { return (WeekView)this[SchedulerViewType.Week]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Month View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public MonthView MonthView { get { return (MonthView)this[SchedulerViewType.Month]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Timeline View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public TimelineView TimelineView { get { return (TimelineView)this[SchedulerViewType.Timeline]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Full Week View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public FullWeekView FullWeekView { get { return (FullWeekView)this[SchedulerViewType.FullWeek]; } }
		[XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), Category("View"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets an object that defines the settings of the scheduler's Agenda View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public AgendaView AgendaView { get { return (AgendaView)this[SchedulerViewType.Agenda]; } }
		#region CreateViews
		/// <summary>
		/// With no inner control, the owner stays null and every view is built without an owning
		/// ASPxScheduler; otherwise Owner is cast to ASPxScheduler, and the cast throws for any
		/// other owner type.
		/// </summary>
		protected internal override void CreateViews(InnerSchedulerControl control) {
			ASPxScheduler owner = null;
			if(control != null)
				owner = (ASPxScheduler)control.Owner;
			// Views are registered in this order: day, work week, full week, week, month,
			// timeline, agenda, which differs from the order of the properties above.
			RegisterView(CreateDayViewByControl(owner));
			RegisterView(CreateWorkWeekViewByControl(owner));
			RegisterView(CreateFullWeekViewByControl(owner));
			RegisterView(CreateWeekViewByControl(owner));
			RegisterView(CreateMonthViewByControl(owner));
			RegisterView(CreateTimelineViewByControl(owner));
			RegisterView(CreateAgendaViewByControl(owner));
		}
		/// <summary>
		/// Each factory is virtual so a derived repository can substitute a subclass of the view;
		/// the declared return type keeps the later cast in the matching property valid.
		/// </summary>
		protected virtual DayView CreateDayViewByControl(ASPxScheduler control) {
			return new DayView(control);
		}
		protected virtual WorkWeekView CreateWorkWeekViewByControl(ASPxScheduler control) {
			return new WorkWeekView(control);
		}
		protected virtual WeekView CreateWeekViewByControl(ASPxScheduler control) {
			return new WeekView(control);
		}
		protected virtual MonthView CreateMonthViewByControl(ASPxScheduler control) {
			return new MonthView(control);
		}
		protected virtual TimelineView CreateTimelineViewByControl(ASPxScheduler control) {
			return new TimelineView(control);
		}
		protected virtual FullWeekView CreateFullWeekViewByControl(ASPxScheduler control) {
			return new FullWeekView(control);
		}
		protected virtual AgendaView CreateAgendaViewByControl(ASPxScheduler control) {
			return new AgendaView(control);
		}
		#endregion
		#region Assign
		/// <summary>
		/// A null source leaves every view unchanged.
		/// </summary>
		public virtual void Assign(SchedulerViewRepository source) {
			if (source == null)
				return;
#pragma warning disable 618
			// Copies each view's settings into the existing view of this repository instead of
			// replacing the instance, so references already obtained from the properties stay
			// valid.
			this.DayView.Assign(source.DayView);
			this.WorkWeekView.Assign(source.WorkWeekView);
			this.WeekView.Assign(source.WeekView);
			this.MonthView.Assign(source.MonthView);
			this.TimelineView.Assign(source.TimelineView);
			this.FullWeekView.Assign(source.FullWeekView);
			this.AgendaView.Assign(source.AgendaView);
#pragma warning restore 618
		}
		#endregion
	}
	#endregion
}
