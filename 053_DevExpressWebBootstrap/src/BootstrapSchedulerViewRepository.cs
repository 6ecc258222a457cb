/*
 * Makes the scheduler's view repository build and expose Bootstrap view types. Each factory
 * override goes through CreateView, which insists that the control is a BootstrapScheduler and
 * then calls a constructor lambda with it, so every view built here is the Bootstrap subclass. The
 * typed properties re-declare the base view properties with Bootstrap return types. Each one
 * fetches the stored view through the indexer by SchedulerViewType and casts it, which succeeds
 * when that view came from the matching factory here.
 */
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler;
using System;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerViewRepository : SchedulerViewRepository {
        /// <summary>
        /// Inner-property persistence together with Content serialization lets markup write the
        /// view's own settings nested in the scheduler tag instead of replacing the view object.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Day View.")]
        public new BootstrapDayView DayView { get { return GetView<BootstrapDayView>(() => DayView, SchedulerViewType.Day); } }

        /// <summary>
        /// Same lookup as DayView, keyed by SchedulerViewType.WorkWeek; the result is cast to
        /// BootstrapWorkWeekView.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Work Week View.")]
        public new BootstrapWorkWeekView WorkWeekView { get { return GetView<BootstrapWorkWeekView>(() => WorkWeekView, SchedulerViewType.WorkWeek); } }

        /// <summary>
        /// The Week view is fetched from the indexer under SchedulerViewType.Week, which the
        /// WeekView factory below fills with a BootstrapWeekView.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Week View.")]
        public new BootstrapWeekView WeekView { get { return GetView<BootstrapWeekView>(() => WeekView, SchedulerViewType.Week); } }
        /// <summary>
        /// Get-only like the others: the instance belongs to the repository, and markup only fills
        /// in its settings.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Month View.")]
        public new BootstrapMonthView MonthView { get { return GetView<BootstrapMonthView>(() => MonthView, SchedulerViewType.Month); } }
        /// <summary>
        /// The XtraSerializableProperty Reference and Cached flags mark this view for layout
        /// serialization as an object reference rather than as a value copy.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Timeline View.")]
        public new BootstrapTimelineView TimelineView { get { return GetView<BootstrapTimelineView>(() => TimelineView, SchedulerViewType.Timeline); } }
        /// <summary>
        /// Fetched under SchedulerViewType.FullWeek; the cast succeeds because
        /// CreateFullWeekViewByControl produced a BootstrapFullWeekView.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Full Week View.")]
        public new BootstrapFullWeekView FullWeekView { get { return GetView<BootstrapFullWeekView>(() => FullWeekView, SchedulerViewType.FullWeek); } }

        /// <summary>
        /// Fetched under SchedulerViewType.Agenda and cast to BootstrapAgendaView, matching the
        /// first factory override below.
        /// </summary>
        [
        NotifyParentProperty(true),
        Category("View"),
        PersistenceMode(PersistenceMode.InnerProperty),
        XtraSerializableProperty(XtraSerializationVisibility.Reference, XtraSerializationFlags.Cached),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Gets an object that defines the settings of the scheduler's Agenda View.")]
        public new BootstrapAgendaView AgendaView { get { return GetView<BootstrapAgendaView>(() => AgendaView, SchedulerViewType.Agenda); } }

        /// <summary>
        /// The result comes only from the base indexer for viewType, cast to T; if the stored view
        /// is of another type, the cast throws InvalidCastException.
        /// </summary>
        protected T GetView<T>(Expression<Func<T>> getter, SchedulerViewType viewType) where T : SchedulerViewBase {
            return (T)this[viewType];
        }

        /// <summary>
        /// Each override keeps the base return type, so callers see an ordinary AgendaView whose
        /// runtime type is BootstrapAgendaView.
        /// </summary>
        protected override AgendaView CreateAgendaViewByControl(ASPxScheduler.ASPxScheduler control) {
            return CreateView<BootstrapAgendaView>(control, s => new BootstrapAgendaView(s));
        }
        /// <summary>
        /// Example: for a BootstrapScheduler s this returns new BootstrapDayView(s), and the
        /// DayView property later casts the indexer's result back to that type.
        /// </summary>
        protected override DayView CreateDayViewByControl(ASPxScheduler.ASPxScheduler control) {
            return CreateView<BootstrapDayView>(control, s => new BootstrapDayView(s));
        }
        protected override FullWeekView CreateFullWeekViewByControl(ASPxScheduler.ASPxScheduler control) {
            return CreateView<BootstrapFullWeekView>(control, s => new BootstrapFullWeekView(s));
        }
        protected override MonthView CreateMonthViewByControl(ASPxScheduler.ASPxScheduler control) {
            // The Month factory follows the same pattern; a non-Bootstrap control never reaches
            // the lambda.
            return CreateView<BootstrapMonthView>(control, s => new BootstrapMonthView(s));
        }
        protected override TimelineView CreateTimelineViewByControl(ASPxScheduler.ASPxScheduler control) {
            return CreateView<BootstrapTimelineView>(control, s => new BootstrapTimelineView(s));
        }
        protected override WeekView CreateWeekViewByControl(ASPxScheduler.ASPxScheduler control) {
            // The Week and WorkWeek factories are kept separate because each has its own base
            // return type.
            return CreateView<BootstrapWeekView>(control, s => new BootstrapWeekView(s));
        }
        protected override WorkWeekView CreateWorkWeekViewByControl(ASPxScheduler.ASPxScheduler control) {
            return CreateView<BootstrapWorkWeekView>(control, s => new BootstrapWorkWeekView(s));
        }

        /// <summary>
        /// Generic so that one type check serves all seven factories; T is inferred from the
        /// lambda's return type.
        /// </summary>
        private T CreateView<T>(ASPxScheduler.ASPxScheduler control, Func<BootstrapScheduler, T> createFunc) {
            BootstrapScheduler bsScheduler = control as BootstrapScheduler;
            // A plain ASPxScheduler fails here with ArgumentException before any view is built, so
            // this repository works only with a Bootstrap scheduler as its control.
            if (bsScheduler == null)
                throw new ArgumentException("Expected instance of BootstrapScheduler");
            // The lambda receives the already-cast scheduler, which lets every view constructor
            // take BootstrapScheduler instead of the base type.
            return createFunc(bsScheduler);
        }
    }
}
