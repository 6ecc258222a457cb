/*
 * Holds the ASP.NET ITemplate slots that a scheduler's markup can fill for each view, with one
 * class per view family. SchedulerTemplates stores the slots shared by all views and raises its
 * Changed event from every setter. Subclasses' own setters, and re-declared setters that forward
 * to the base, also end in OnChanged. DayViewTemplates, WeekViewTemplates and
 * TimelineViewTemplates add view-specific slots and re-declare some inherited ones with Hidden
 * serialization and EditorBrowsable Never, so the designer does not persist them and the editor
 * does not offer them for that view. MonthViewTemplates and WorkWeekViewTemplates reuse their
 * parents' slots unchanged, and every re-declared slot still reads and writes the single base
 * field.
 */
using DevExpress.Web.Internal;
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
namespace DevExpress.Web.ASPxScheduler {
    #region SchedulerTemplates
    /// <summary>
    /// Base container for the templates shared by all views; owners learn of any template
    /// assignment through Changed rather than by polling the properties.
    /// </summary>
    public class SchedulerTemplates {
        /// <summary>
        /// Backing fields for the shared slots; each stays null until a setter assigns it, which
        /// matches the DefaultValue(null) on every property.
        /// </summary>
        private ITemplate dateHeaderTemplate;
        private ITemplate horizontalResourceHeaderTemplate;
        private ITemplate verticalResourceHeaderTemplate;
        private ITemplate dayOfWeekHeaderTemplate;
        private ITemplate horizontalAppointmentTemplate;
        private ITemplate horizontalSameDayAppointmentTemplate;
        private ITemplate toolbarViewSelectorTemplate;
        private ITemplate toolbarViewNavigatorTemplate;
        private ITemplate toolbarViewVisibleIntervalTemplate;
        /// <summary>
        /// Delegate behind the explicit Changed accessors; it is null while no handler is attached,
        /// which OnChanged checks before invoking.
        /// </summary>
        EventHandler changed;
        public SchedulerTemplates() {
        }
        /// <summary>
        /// TemplateContainer names the container type the template is instantiated into, which is
        /// the type data-binding expressions inside the template see. InnerProperty persists the
        /// template as a nested element. Browsable(false) keeps it out of the property grid, and
        /// NotifyParentProperty(true) reports edits to the owning object.
        /// </summary>
        [AutoFormatEnable, TemplateContainer(typeof(ResourceHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate HorizontalResourceHeaderTemplate { 
            get { return horizontalResourceHeaderTemplate; }
            // Assigns first, then notifies, so handlers read the new value; Changed fires even
            // when the same template or null is assigned again.
            set { horizontalResourceHeaderTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(ResourceHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public virtual ITemplate VerticalResourceHeaderTemplate { 
            get { return verticalResourceHeaderTemplate; }
            set { verticalResourceHeaderTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(DateHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public virtual ITemplate DateHeaderTemplate { 
            get { return dateHeaderTemplate; }
            set { dateHeaderTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(DayOfWeekHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate DayOfWeekHeaderTemplate { 
            get { return dayOfWeekHeaderTemplate; }
            set { dayOfWeekHeaderTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(AppointmentTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate HorizontalAppointmentTemplate { 
            get { return horizontalAppointmentTemplate; }
            set { horizontalAppointmentTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(AppointmentTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate HorizontalSameDayAppointmentTemplate { 
            get { return horizontalSameDayAppointmentTemplate; }
            set { horizontalSameDayAppointmentTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(ToolbarViewSelectorTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Browsable(false)]
        public ITemplate ToolbarViewSelectorTemplate { 
            get { return toolbarViewSelectorTemplate; }
            set { toolbarViewSelectorTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(ToolbarViewNavigatorTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Browsable(false)]
        public ITemplate ToolbarViewNavigatorTemplate { 
            get { return toolbarViewNavigatorTemplate; }
            set { toolbarViewNavigatorTemplate = value; OnChanged(); }
        }
        [AutoFormatEnable, TemplateContainer(typeof(ToolbarViewVisibleIntervalTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Browsable(false)]
        public ITemplate ToolbarViewVisibleIntervalTemplate {
            get { return toolbarViewVisibleIntervalTemplate; }
            set { toolbarViewVisibleIntervalTemplate = value; OnChanged(); }
        }
        /// <summary>
        /// Explicit accessors over the private delegate; protected internal limits subscribers to
        /// this assembly and to subclasses.
        /// </summary>
        protected internal event EventHandler Changed { add { this.changed += value; } remove { this.changed -= value; } }
        /// <summary>
        /// Invokes the handlers with this as sender and EventArgs.Empty; virtual so a subclass can
        /// add work around the notification.
        /// </summary>
        protected internal virtual void OnChanged() {
            if (changed != null)
                changed(this, EventArgs.Empty);
        }
    }
    #endregion
    #region DayViewTemplates
    /// <summary>
    /// Day-view slots: time cells, the all-day area, the time ruler, the right top corner and
    /// vertical appointments. It also hides the inherited day-of-week header and vertical resource
    /// header from serialization.
    /// </summary>
    public class DayViewTemplates : SchedulerTemplates {
        /// <summary>
        /// Backing fields for the day-view slots, all null until set.
        /// </summary>
        ITemplate timeCellBodyTemplate;
        ITemplate allDayAreaTemplate;
        ITemplate timeRulerHoursItemTemplate;
        ITemplate timeRulerMinuteItemTemplate;
        ITemplate timeRulerHeaderTemplate;
        ITemplate rightTopCornerTemplate;
        ITemplate verticalAppointmentTemplate;
        public DayViewTemplates() {
        }
        /// <summary>
        /// Same attribute set as the base slots, spread over several lines, without
        /// AutoFormatEnable.
        /// </summary>
        [DefaultValue(null)]
        [TemplateContainer(typeof(TimeCellBodyTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ITemplate TimeCellBodyTemplate {
            get { return timeCellBodyTemplate; }
            set {
                // Assign, then notify through the inherited OnChanged so the owner sees day-view
                // changes on the same event as base changes.
                timeCellBodyTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(AllDayAreaTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ITemplate AllDayAreaTemplate {
            get { return allDayAreaTemplate; }
            set {
                allDayAreaTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(TimeRulerHoursItemTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        internal ITemplate TimeRulerHoursItemTemplate {
            get { return timeRulerHoursItemTemplate; }
            set {
                timeRulerHoursItemTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(TimeRulerMinuteItemTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        internal ITemplate TimeRulerMinuteItemTemplate {
            get { return timeRulerMinuteItemTemplate; }
            set {
                timeRulerMinuteItemTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(TimeRulerHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ITemplate TimeRulerHeaderTemplate {
            get { return timeRulerHeaderTemplate; }
            set {
                timeRulerHeaderTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(RightTopCornerTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ITemplate RightTopCornerTemplate {
            get { return rightTopCornerTemplate; }
            set {
                rightTopCornerTemplate = value;
                OnChanged();
            }
        }
        /// <summary>
        /// Hidden serialization and EditorBrowsable Never keep this inherited slot out of persisted
        /// markup and out of code completion for day views.
        /// </summary>
        [DefaultValue(null)]
        [TemplateContainer(typeof(DayOfWeekHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ITemplate DayOfWeekHeaderTemplate {
            get {
                return base.DayOfWeekHeaderTemplate;
            }
            set {
                // No OnChanged call here, because the base setter already raises it; adding one
                // would fire Changed twice per assignment.
                base.DayOfWeekHeaderTemplate = value;
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(ResourceHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public override ITemplate VerticalResourceHeaderTemplate {
            get {
                return base.VerticalResourceHeaderTemplate;
            }
            set {
                base.VerticalResourceHeaderTemplate = value;
            }
        }
        [TemplateContainer(typeof(AppointmentTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate VerticalAppointmentTemplate {
            get { return verticalAppointmentTemplate; }
            set { verticalAppointmentTemplate = value; OnChanged(); }
        }
    }
    #endregion
    #region WeekViewTemplates
    /// <summary>
    /// Week-view slots for date cell headers and bodies; the inherited date header is hidden from
    /// serialization here and in MonthViewTemplates.
    /// </summary>
    public class WeekViewTemplates : SchedulerTemplates {
        /// <summary>
        /// Backing fields for the two date cell slots, null until assigned.
        /// </summary>
        ITemplate dateCellBodyTemplate;
        ITemplate dateCellHeaderTemplate;
        public WeekViewTemplates() {
        }
        [TemplateContainer(typeof(DateCellHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public virtual ITemplate DateCellHeaderTemplate {
            get { return dateCellHeaderTemplate; }
            set { 
                dateCellHeaderTemplate = value; 
                OnChanged(); 
            }
        }
        [TemplateContainer(typeof(DateCellBodyTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public virtual ITemplate DateCellBodyTemplate {
            get  { return dateCellBodyTemplate; }
            set {
                dateCellBodyTemplate = value;
                OnChanged();
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [TemplateContainer(typeof(DateHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), NotifyParentProperty(true)]
        public override ITemplate DateHeaderTemplate {
            get {
                return base.DateHeaderTemplate;
            }
            set {
                base.DateHeaderTemplate = value;
            }
        }
    }
    #endregion
    #region MonthViewTemplates
    /// <summary>
    /// Month view uses the week-view slots unchanged, including the hidden DateHeaderTemplate.
    /// </summary>
    public class MonthViewTemplates : WeekViewTemplates {
        public MonthViewTemplates() {
        }
    }
    #endregion
    #region WorkWeekViewTemplates
    /// <summary>
    /// Work-week view uses the day-view slots unchanged, including both hidden inherited slots.
    /// </summary>
    public class WorkWeekViewTemplates : DayViewTemplates {
        public WorkWeekViewTemplates() {
        }
    }
    #endregion
    #region TimelineViewTemplates
    /// <summary>
    /// Timeline slots for the selection bar, cell bodies and the timeline date header. It hides the
    /// inherited day-of-week, date and horizontal resource headers from serialization.
    /// </summary>
    public class TimelineViewTemplates : SchedulerTemplates {
        /// <summary>
        /// Backing fields for the timeline-only slots, null until set.
        /// </summary>
        ITemplate selectionBarTemplate;
        ITemplate timelineCellBodyTemplate;
        ITemplate timelineDateHeaderTemplate;
        public TimelineViewTemplates() {
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [TemplateContainer(typeof(SelectionBarTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), NotifyParentProperty(true)]
        internal ITemplate SelectionBarTemplate {
            get {
                return selectionBarTemplate;
            }
            set {
                selectionBarTemplate = value;
                OnChanged();
            }
        }
        [TemplateContainer(typeof(TimelineCellBodyTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate TimelineCellBodyTemplate {
            get {
                return timelineCellBodyTemplate;
            }
            set {
                timelineCellBodyTemplate = value;
                OnChanged();
            }
        }
        [TemplateContainer(typeof(TimelineDateHeaderTemplateContainer)), PersistenceMode(PersistenceMode.InnerProperty), DefaultValue(null), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
        public ITemplate TimelineDateHeaderTemplate {
            get {
                return timelineDateHeaderTemplate;
            }
            set {
                timelineDateHeaderTemplate = value;
                OnChanged();
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(DayOfWeekHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ITemplate DayOfWeekHeaderTemplate {
            get {
                return base.DayOfWeekHeaderTemplate;
            }
            set {
                base.DayOfWeekHeaderTemplate = value;
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(DateHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ITemplate DateHeaderTemplate {
            get {
                return base.DateHeaderTemplate;
            }
            set {
                base.DateHeaderTemplate = value;
            }
        }
        [DefaultValue(null)]
        [TemplateContainer(typeof(ResourceHeaderTemplateContainer))]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [NotifyParentProperty(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new ITemplate HorizontalResourceHeaderTemplate {
            get {
                return base.HorizontalResourceHeaderTemplate;
            }
            set {
                base.HorizontalResourceHeaderTemplate = value;
            }
        }
    }
    #endregion
}
