/*
 * Gives a set of SchedulerControl dependency properties typed, named CLR properties, so each one
 * can be read and assigned under its own name and type. Every property has the same shape. The
 * getter calls the inherited GetValue<T> with the SchedulerControl dependency property identifier
 * and typeof(SchedulerControl). The setter calls the inherited SetValue with that same identifier
 * and the incoming value. The class keeps no fields of its own and all reads and writes go through
 * those base-class calls, so no member depends on another and no call order is required.
 */
using System.Windows;
using System.Xaml;
using DevExpress.Mvvm;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections;
using System.Windows.Controls;
using DevExpress.XtraScheduler;
using DevExpress.Xpf.Scheduling.Reporting;
using System.Collections.ObjectModel;

namespace DevExpress.Xpf.Scheduling.TypedStyles {
    /// <summary>
    /// The base class supplies GetValue&lt;T&gt; and SetValue, and this type adds only properties.
    /// To expose one more SchedulerControl dependency property, copy one pair and change four
    /// things together: the identifier, the type argument, the property type and the
    /// DXTypedStyleDescription name.
    /// </summary>
    public class SchedulerControlTriggerExtension : SchedulerControlBaseTriggerExtension {
        /// <summary>
        /// Category places the property under "View" in a property grid. Attribute order differs
        /// from one member to the next, but C# gives attribute order no meaning, so either order
        /// behaves the same.
        /// </summary>
        [System.ComponentModel.Category("View")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "ActiveViewIndex")]
        public Int32 ActiveViewIndex {
            // The type argument must match the value type of ActiveViewIndexProperty. Here it is
            // Int32, so a stored index such as 2 comes back as the int 2, and this class performs
            // no conversion.
            get { return GetValue<Int32>(SchedulerControl.ActiveViewIndexProperty, typeof(SchedulerControl)); }
            // The getter passes typeof(SchedulerControl) but the setter does not: only the
            // identifier and the value reach SetValue. Every setter in this class follows this
            // pattern.
            set { SetValue(SchedulerControl.ActiveViewIndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentConflicts")]
        [System.ComponentModel.Category("Options")]
        public Boolean AllowAppointmentConflicts {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentConflictsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentConflictsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCopy")]
        [System.ComponentModel.Category("Options")]
        public Boolean AllowAppointmentCopy {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentCopyProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentCopyProperty, value); }
        }
        /// <summary>
        /// In every pair here the DXTypedStyleDescription string spells exactly the property name
        /// and the identifier is that name plus "Property". Keep all three in step when adding or
        /// renaming a member, because nothing in this class checks that they agree.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCreate")]
        [System.ComponentModel.Category("Options")]
        public Boolean AllowAppointmentCreate {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentCreateProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentCreateProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDelete")]
        public Boolean AllowAppointmentDelete {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentDeleteProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentDeleteProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDrag")]
        public Boolean AllowAppointmentDrag {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentDragProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentDragProperty, value); }
        }
        /// <summary>
        /// This property has no Category attribute, unlike the Allow* properties around it. A
        /// property grid therefore lists it under its default grouping rather than under "Options".
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDragBetweenResources")]
        public Boolean AllowAppointmentDragBetweenResources {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentEdit")]
        [System.ComponentModel.Category("Options")]
        public Boolean AllowAppointmentEdit {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentEditProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentEditProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentMultiSelect")]
        public Boolean AllowAppointmentMultiSelect {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentMultiSelectProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentMultiSelectProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentResize")]
        public Boolean AllowAppointmentResize {
            get { return GetValue<Boolean>(SchedulerControl.AllowAppointmentResizeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowAppointmentResizeProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowCellMultiSelect")]
        public Boolean AllowCellMultiSelect {
            get { return GetValue<Boolean>(SchedulerControl.AllowCellMultiSelectProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowCellMultiSelectProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowInplaceEditor")]
        public Boolean AllowInplaceEditor {
            get { return GetValue<Boolean>(SchedulerControl.AllowInplaceEditorProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowInplaceEditorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowReminders")]
        [System.ComponentModel.Category("Options")]
        public Boolean AllowReminders {
            get { return GetValue<Boolean>(SchedulerControl.AllowRemindersProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AllowRemindersProperty, value); }
        }
        /// <summary>
        /// AppointmentDragMode and AppointmentResizeMode share the AppointmentDragResizeMode type
        /// but map to different identifiers. Swapping the identifiers between the two pairs would
        /// still compile, so the identifier in each getter and setter is the only thing tying a
        /// name to its dependency property.
        /// </summary>
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentDragMode")]
        public AppointmentDragResizeMode AppointmentDragMode {
            get { return GetValue<AppointmentDragResizeMode>(SchedulerControl.AppointmentDragModeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AppointmentDragModeProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentResizeMode")]
        public AppointmentDragResizeMode AppointmentResizeMode {
            get { return GetValue<AppointmentDragResizeMode>(SchedulerControl.AppointmentResizeModeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AppointmentResizeModeProperty, value); }
        }
        /// <summary>
        /// The value goes to SetValue unchanged, so an interval such as 30 minutes is passed as a
        /// TimeSpan of 30 minutes. This class applies no range check, so zero or negative spans are
        /// not rejected here.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentSearchInterval")]
        public TimeSpan AppointmentSearchInterval {
            get { return GetValue<TimeSpan>(SchedulerControl.AppointmentSearchIntervalProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.AppointmentSearchIntervalProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "CommandBarStyle")]
        public CommandBarStyle CommandBarStyle {
            get { return GetValue<CommandBarStyle>(SchedulerControl.CommandBarStyleProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.CommandBarStyleProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides the property from property grids, but it stays usable from code
        /// and markup. The same attribute appears on several collection and selection members
        /// below.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescription(typeof(SchedulerControl), "Commands")]
        public SchedulerCommands Commands {
            get { return GetValue<SchedulerCommands>(SchedulerControl.CommandsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.CommandsProperty, value); }
        }
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "DataSource")]
        public IDataSourceBase DataSource {
            // The property is typed as the IDataSourceBase interface, so any implementation, or
            // null, can be assigned. The getter returns whatever GetValue yields, cast to that
            // interface type.
            get { return GetValue<IDataSourceBase>(SchedulerControl.DataSourceProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.DataSourceProperty, value); }
        }
        /// <summary>
        /// The type argument is TimeSpan?, so the getter can return null and null is a valid value
        /// to assign. The nearby TimeSpan properties are non-nullable and cannot hold null.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "DefaultReminderTime")]
        public TimeSpan? DefaultReminderTime {
            get { return GetValue<TimeSpan?>(SchedulerControl.DefaultReminderTimeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.DefaultReminderTimeProperty, value); }
        }
        /// <summary>
        /// DayOfWeek is the System enum, numbered from Sunday as 0 to Saturday as 6. Setting Monday
        /// passes the value 1 to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "FirstDayOfWeek")]
        [System.ComponentModel.Category("View")]
        public DayOfWeek FirstDayOfWeek {
            get { return GetValue<DayOfWeek>(SchedulerControl.FirstDayOfWeekProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.FirstDayOfWeekProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "FlyoutContentTemplate")]
        public DataTemplate FlyoutContentTemplate {
            get { return GetValue<DataTemplate>(SchedulerControl.FlyoutContentTemplateProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.FlyoutContentTemplateProperty, value); }
        }
        [System.ComponentModel.Category("View")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "GroupType")]
        public SchedulerGroupType GroupType {
            get { return GetValue<SchedulerGroupType>(SchedulerControl.GroupTypeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.GroupTypeProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "KeepResourceDistanceOnAppointmentDrag")]
        public Boolean KeepResourceDistanceOnAppointmentDrag {
            get { return GetValue<Boolean>(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty, value); }
        }
        /// <summary>
        /// For collection-typed properties like this one, the getter returns the reference that
        /// GetValue yields. This class makes no copy, so changes a caller makes to that collection
        /// are made to the returned instance itself.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "LabelColors")]
        [System.ComponentModel.Browsable(false)]
        public LabelColorCollection LabelColors {
            get { return GetValue<LabelColorCollection>(SchedulerControl.LabelColorsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.LabelColorsProperty, value); }
        }
        /// <summary>
        /// LimitInterval and SelectedInterval both use DateTimeRange but sit in different
        /// categories, "Scheduler" and "View". The category string is free text, so a misspelling
        /// creates a new group in a property grid instead of failing to compile.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "LimitInterval")]
        [System.ComponentModel.Category("Scheduler")]
        public DateTimeRange LimitInterval {
            get { return GetValue<DateTimeRange>(SchedulerControl.LimitIntervalProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.LimitIntervalProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "MessageBoxService")]
        public IMessageBoxService MessageBoxService {
            get { return GetValue<IMessageBoxService>(SchedulerControl.MessageBoxServiceProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.MessageBoxServiceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsContextMenu")]
        [System.ComponentModel.Category("Options")]
        public OptionsContextMenu OptionsContextMenu {
            // The property holds an OptionsContextMenu object, not a flag. Assigning replaces the
            // whole reference passed to SetValue, whereas changing members on the object returned
            // by the getter leaves the reference as it is.
            get { return GetValue<OptionsContextMenu>(SchedulerControl.OptionsContextMenuProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.OptionsContextMenuProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsWindows")]
        public OptionsWindows OptionsWindows {
            get { return GetValue<OptionsWindows>(SchedulerControl.OptionsWindowsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.OptionsWindowsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "RemindersCheckInterval")]
        public TimeSpan RemindersCheckInterval {
            get { return GetValue<TimeSpan>(SchedulerControl.RemindersCheckIntervalProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.RemindersCheckIntervalProperty, value); }
        }
        [System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescription(typeof(SchedulerControl), "ResourceBrushSchemas")]
        public ResourceBrushSchemaCollection ResourceBrushSchemas {
            get { return GetValue<ResourceBrushSchemaCollection>(SchedulerControl.ResourceBrushSchemasProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.ResourceBrushSchemasProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedAppointmentsSource")]
        [System.ComponentModel.Browsable(false)]
        public IList SelectedAppointmentsSource {
            get { return GetValue<IList>(SchedulerControl.SelectedAppointmentsSourceProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SelectedAppointmentsSourceProperty, value); }
        }
        [System.ComponentModel.Category("View")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedInterval")]
        public DateTimeRange SelectedInterval {
            get { return GetValue<DateTimeRange>(SchedulerControl.SelectedIntervalProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SelectedIntervalProperty, value); }
        }
        [System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResource")]
        public ResourceItem SelectedResource {
            get { return GetValue<ResourceItem>(SchedulerControl.SelectedResourceProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SelectedResourceProperty, value); }
        }
        /// <summary>
        /// Typed as object, so any value, null included, compiles. This class performs no type
        /// check: the value goes straight to SetValue with SelectedResourceSourceProperty.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResourceSource")]
        public object SelectedResourceSource
        {
            get { return GetValue<object>(SchedulerControl.SelectedResourceSourceProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SelectedResourceSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowBorder")]
        public Boolean ShowBorder {
            get { return GetValue<Boolean>(SchedulerControl.ShowBorderProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.ShowBorderProperty, value); }
        }
        [System.ComponentModel.Category("Options")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowOnlyResourceAppointments")]
        public Boolean ShowOnlyResourceAppointments {
            get { return GetValue<Boolean>(SchedulerControl.ShowOnlyResourceAppointmentsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.ShowOnlyResourceAppointmentsProperty, value); }
        }
        [System.ComponentModel.Category("View")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "Start")]
        public DateTime Start {
            get { return GetValue<DateTime>(SchedulerControl.StartProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.StartProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "TimeZone")]
        [System.ComponentModel.Category("View")]
        public TimeZoneInfo TimeZone {
            get { return GetValue<TimeZoneInfo>(SchedulerControl.TimeZoneProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.TimeZoneProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkDays")]
        public WeekDays WorkDays {
            get { return GetValue<WeekDays>(SchedulerControl.WorkDaysProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.WorkDaysProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkTime")]
        public TimeSpanRange WorkTime {
            get { return GetValue<TimeSpanRange>(SchedulerControl.WorkTimeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.WorkTimeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsDefaultContextMenuTemplate")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DataTemplate OptionsDefaultContextMenuTemplate {
            get { return GetValue<DataTemplate>(SchedulerControl.OptionsDefaultContextMenuTemplateProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.OptionsDefaultContextMenuTemplateProperty, value); }
        }
        /// <summary>
        /// The value type here is itself SchedulerControl, the same type passed as the second
        /// argument to GetValue. The pair is still built like every other property: identifier,
        /// cast and base call.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "Scheduler")]
        public SchedulerControl Scheduler {
            get { return GetValue<SchedulerControl>(SchedulerControl.SchedulerProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SchedulerProperty, value); }
        }
        [System.ComponentModel.Category("View")]
        [DXTypedStyleDescription(typeof(SchedulerControl), "ActiveView")]
        public ViewBase ActiveView {
            get { return GetValue<ViewBase>(SchedulerControl.ActiveViewProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.ActiveViewProperty, value); }
        }
        /// <summary>
        /// ActualGroupType sits next to GroupType with the same SchedulerGroupType type but a
        /// separate identifier. Within this class, setting one never changes what the other's
        /// getter returns.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ActualGroupType")]
        public SchedulerGroupType ActualGroupType {
            get { return GetValue<SchedulerGroupType>(SchedulerControl.ActualGroupTypeProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.ActualGroupTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "IsDataManipulationAllowed")]
        [System.ComponentModel.Browsable(false)]
        public Boolean IsDataManipulationAllowed {
            get { return GetValue<Boolean>(SchedulerControl.IsDataManipulationAllowedProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.IsDataManipulationAllowedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SchedulerPrintAdapter")]
        public SchedulerPrintAdapter SchedulerPrintAdapter
        {
            get { return GetValue<SchedulerPrintAdapter>(SchedulerControl.SchedulerPrintAdapterProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.SchedulerPrintAdapterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "VisibleIntervals")]
        [System.ComponentModel.Browsable(false)]
        public ReadOnlyObservableCollection<DateTimeRange> VisibleIntervals {
            get { return GetValue<ReadOnlyObservableCollection<DateTimeRange>>(SchedulerControl.VisibleIntervalsProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.VisibleIntervalsProperty, value); }
        }
        [System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescription(typeof(SchedulerControl), "VisibleResources")]
        public ReadOnlyObservableCollection<ResourceItem> VisibleResources {
            get { return GetValue<ReadOnlyObservableCollection<ResourceItem>>(SchedulerControl.VisibleResourcesProperty, typeof(SchedulerControl)); }
            set { SetValue(SchedulerControl.VisibleResourcesProperty, value); }
        }
    }
}
