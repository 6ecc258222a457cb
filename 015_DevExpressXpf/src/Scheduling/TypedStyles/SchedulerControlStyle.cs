/*
 * Exposes SchedulerControl's dependency properties and routed events as ordinary strongly typed
 * members of a style object whose target type is SchedulerControl. Each control property appears
 * twice. A typed member reads a concrete value through GetValue and writes it through SetValue,
 * keyed by the control's static dependency property field. A matching _Source member reads and
 * writes a MarkupExtension, such as a binding, for that same field through GetSource_ and
 * SetSource. Events forward add and remove to AddHandler and RemoveHandler with SchedulerControl's
 * routed event fields. The class declares no fields, so every value set here is held by the
 * inherited helpers.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Mvvm;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;
using DevExpress.XtraScheduler;

namespace DevExpress.Xpf.Scheduling.TypedStyles {
    /// <summary>
    /// Derives from SchedulerControlBaseStyle and adds only forwarding members. Each property is
    /// listed value member first and _Source member second, followed by the event accessors at the
    /// end. Every member carries a DXTypedStyleDescription attribute naming SchedulerControl and
    /// the control member it maps to, which matches the identifier used in its body.
    /// </summary>
    public class SchedulerControlStyle : SchedulerControlBaseStyle {
        /// <summary>
        /// Returns SchedulerControl as the type this style applies to. All dependency property and
        /// routed event identifiers used below are static members of SchedulerControl, so this
        /// return value and those identifiers must be kept in step.
        /// </summary>
        protected override Type GetTargetType() { return typeof(SchedulerControl); }
        
        /// <summary>
        /// Typed half of the ActiveViewIndex pair. The getter reads through GetValue&lt;int&gt;
        /// keyed by ActiveViewIndexProperty, and the setter stores the int under the same key. For
        /// example, assigning 1 stores 1 under ActiveViewIndexProperty; which view index 1 selects
        /// is decided by SchedulerControl, not here.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ActiveViewIndex"), System.ComponentModel.Category("View")]
        public int ActiveViewIndex {
            // The second argument, typeof(SchedulerControl), is passed by every getter in this
            // class and matches the type that GetTargetType returns.
            get => GetValue<int>(SchedulerControl.ActiveViewIndexProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.ActiveViewIndexProperty, value);
        }
        /// <summary>
        /// Extension half of the pair. It reads and writes a MarkupExtension instead of an int,
        /// through GetSource_ and SetSource on the very same ActiveViewIndexProperty. The value can
        /// therefore come from an extension rather than a literal, while both halves still describe
        /// one control property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ActiveViewIndex"), System.ComponentModel.Category("View")]
        public MarkupExtension ActiveViewIndex_Source {
            // GetSource_ receives only the dependency property with no owner type, unlike GetValue
            // in the typed getter above.
            get => GetSource_(SchedulerControl.ActiveViewIndexProperty);
            set => SetSource(SchedulerControl.ActiveViewIndexProperty, value);
        }
        
        /// <summary>
        /// Starts the run of bool switches in the Options category. Each switch maps a bool onto
        /// the matching SchedulerControl property and has a _Source twin for extension-supplied
        /// values. The Category attribute groups these members in a property browser that honours
        /// System.ComponentModel categories.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentConflicts"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentConflicts {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentConflictsProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentConflictsProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentConflicts"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentConflicts_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentConflictsProperty);
            set => SetSource(SchedulerControl.AllowAppointmentConflictsProperty, value);
        }
        
        /// <summary>
        /// Same bool forwarding, keyed by AllowAppointmentCopyProperty; the _Source twin below uses
        /// that same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCopy"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentCopy {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentCopyProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentCopyProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCopy"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentCopy_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentCopyProperty);
            set => SetSource(SchedulerControl.AllowAppointmentCopyProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCreate"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentCreate {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentCreateProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentCreateProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentCreate"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentCreate_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentCreateProperty);
            set => SetSource(SchedulerControl.AllowAppointmentCreateProperty, value);
        }
        
        /// <summary>
        /// Bool switch keyed by AllowAppointmentDeleteProperty. Its getter and setter name the same
        /// field, so a value written here is the one read back.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDelete"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentDelete {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentDeleteProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentDeleteProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDelete"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentDelete_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentDeleteProperty);
            set => SetSource(SchedulerControl.AllowAppointmentDeleteProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDrag"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentDrag {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentDragProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentDragProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDrag"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentDrag_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentDragProperty);
            set => SetSource(SchedulerControl.AllowAppointmentDragProperty, value);
        }
        
        /// <summary>
        /// Unlike the neighbouring Allow members, this pair carries no Category attribute, so a
        /// category-grouping property browser does not place it in the Options group. It forwards
        /// in the same way, to AllowAppointmentDragBetweenResourcesProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDragBetweenResources")]
        public bool AllowAppointmentDragBetweenResources {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentDragBetweenResources")]
        public MarkupExtension AllowAppointmentDragBetweenResources_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty);
            set => SetSource(SchedulerControl.AllowAppointmentDragBetweenResourcesProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentEdit"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentEdit {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentEditProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentEditProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentEdit"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentEdit_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentEditProperty);
            set => SetSource(SchedulerControl.AllowAppointmentEditProperty, value);
        }
        
        /// <summary>
        /// Same pattern for AllowAppointmentMultiSelectProperty. AllowCellMultiSelect below is a
        /// separate dependency property, so setting one leaves the other untouched in this style.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentMultiSelect"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentMultiSelect {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentMultiSelectProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentMultiSelectProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentMultiSelect"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentMultiSelect_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentMultiSelectProperty);
            set => SetSource(SchedulerControl.AllowAppointmentMultiSelectProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentResize"), System.ComponentModel.Category("Options")]
        public bool AllowAppointmentResize {
            get => GetValue<bool>(SchedulerControl.AllowAppointmentResizeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowAppointmentResizeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowAppointmentResize"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowAppointmentResize_Source {
            get => GetSource_(SchedulerControl.AllowAppointmentResizeProperty);
            set => SetSource(SchedulerControl.AllowAppointmentResizeProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowCellMultiSelect"), System.ComponentModel.Category("Options")]
        public bool AllowCellMultiSelect {
            get => GetValue<bool>(SchedulerControl.AllowCellMultiSelectProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowCellMultiSelectProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowCellMultiSelect"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowCellMultiSelect_Source {
            get => GetSource_(SchedulerControl.AllowCellMultiSelectProperty);
            set => SetSource(SchedulerControl.AllowCellMultiSelectProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowInplaceEditor"), System.ComponentModel.Category("Options")]
        public bool AllowInplaceEditor {
            get => GetValue<bool>(SchedulerControl.AllowInplaceEditorProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowInplaceEditorProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowInplaceEditor"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowInplaceEditor_Source {
            get => GetSource_(SchedulerControl.AllowInplaceEditorProperty);
            set => SetSource(SchedulerControl.AllowInplaceEditorProperty, value);
        }
        
        /// <summary>
        /// Bool switch keyed by AllowRemindersProperty. The reminder-related DefaultReminderTime
        /// and RemindersCheckInterval members further down are stored under their own separate
        /// keys.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowReminders"), System.ComponentModel.Category("Options")]
        public bool AllowReminders {
            get => GetValue<bool>(SchedulerControl.AllowRemindersProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AllowRemindersProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AllowReminders"), System.ComponentModel.Category("Options")]
        public MarkupExtension AllowReminders_Source {
            get => GetSource_(SchedulerControl.AllowRemindersProperty);
            set => SetSource(SchedulerControl.AllowRemindersProperty, value);
        }
        
        /// <summary>
        /// AppointmentDragMode and AppointmentResizeMode below share the enum type
        /// AppointmentDragResizeMode but are stored under two separate dependency properties, so
        /// setting one does not set the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentDragMode"), System.ComponentModel.Category("Options")]
        public AppointmentDragResizeMode AppointmentDragMode {
            get => GetValue<AppointmentDragResizeMode>(SchedulerControl.AppointmentDragModeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AppointmentDragModeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentDragMode"), System.ComponentModel.Category("Options")]
        public MarkupExtension AppointmentDragMode_Source {
            get => GetSource_(SchedulerControl.AppointmentDragModeProperty);
            set => SetSource(SchedulerControl.AppointmentDragModeProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentResizeMode"), System.ComponentModel.Category("Options")]
        public AppointmentDragResizeMode AppointmentResizeMode {
            get => GetValue<AppointmentDragResizeMode>(SchedulerControl.AppointmentResizeModeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AppointmentResizeModeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentResizeMode"), System.ComponentModel.Category("Options")]
        public MarkupExtension AppointmentResizeMode_Source {
            get => GetSource_(SchedulerControl.AppointmentResizeModeProperty);
            set => SetSource(SchedulerControl.AppointmentResizeModeProperty, value);
        }
        
        /// <summary>
        /// A TimeSpan value without a Category attribute. For example, TimeSpan.FromDays(7) is
        /// passed as 7.00:00:00 to SetValue under AppointmentSearchIntervalProperty. This setter
        /// itself makes no range check.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentSearchInterval")]
        public TimeSpan AppointmentSearchInterval {
            get => GetValue<TimeSpan>(SchedulerControl.AppointmentSearchIntervalProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.AppointmentSearchIntervalProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentSearchInterval")]
        public MarkupExtension AppointmentSearchInterval_Source {
            get => GetSource_(SchedulerControl.AppointmentSearchIntervalProperty);
            set => SetSource(SchedulerControl.AppointmentSearchIntervalProperty, value);
        }
        
        /// <summary>
        /// The property shares its name with its type, CommandBarStyle. Inside this class the bare
        /// name in an expression refers to the property, while in the
        /// GetValue&lt;CommandBarStyle&gt; type argument it still resolves to the type, because
        /// only a type is valid there.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "CommandBarStyle")]
        public CommandBarStyle CommandBarStyle {
            get => GetValue<CommandBarStyle>(SchedulerControl.CommandBarStyleProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.CommandBarStyleProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "CommandBarStyle")]
        public MarkupExtension CommandBarStyle_Source {
            get => GetSource_(SchedulerControl.CommandBarStyleProperty);
            set => SetSource(SchedulerControl.CommandBarStyleProperty, value);
        }
        
        /// <summary>
        /// Browsable(false) hides Commands and its _Source twin from a property browser. Both
        /// remain public and can still be set from code or markup.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "Commands"), System.ComponentModel.Browsable(false)]
        public SchedulerCommands Commands {
            get => GetValue<SchedulerCommands>(SchedulerControl.CommandsProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.CommandsProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "Commands"), System.ComponentModel.Browsable(false)]
        public MarkupExtension Commands_Source {
            get => GetSource_(SchedulerControl.CommandsProperty);
            set => SetSource(SchedulerControl.CommandsProperty, value);
        }
        
        /// <summary>
        /// Typed as the interface IDataSourceBase, so any implementing object can be assigned. The
        /// getter reads it back through GetValue&lt;IDataSourceBase&gt; keyed by
        /// DataSourceProperty, in the Data category.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "DataSource"), System.ComponentModel.Category("Data")]
        public IDataSourceBase DataSource {
            get => GetValue<IDataSourceBase>(SchedulerControl.DataSourceProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.DataSourceProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "DataSource"), System.ComponentModel.Category("Data")]
        public MarkupExtension DataSource_Source {
            get => GetSource_(SchedulerControl.DataSourceProperty);
            set => SetSource(SchedulerControl.DataSourceProperty, value);
        }
        
        /// <summary>
        /// The only Nullable value type in this class. Unlike the plain TimeSpan members, it can be
        /// assigned null as well as a duration such as TimeSpan.FromMinutes(15).
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "DefaultReminderTime")]
        public Nullable<global::System.TimeSpan> DefaultReminderTime {
            get => GetValue<Nullable<global::System.TimeSpan>>(SchedulerControl.DefaultReminderTimeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.DefaultReminderTimeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "DefaultReminderTime")]
        public MarkupExtension DefaultReminderTime_Source {
            get => GetSource_(SchedulerControl.DefaultReminderTimeProperty);
            set => SetSource(SchedulerControl.DefaultReminderTimeProperty, value);
        }
        
        /// <summary>
        /// Uses System.DayOfWeek, where Sunday is 0 and Monday is 1. Assigning DayOfWeek.Monday
        /// passes that enum value to SetValue under FirstDayOfWeekProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "FirstDayOfWeek"), System.ComponentModel.Category("View")]
        public DayOfWeek FirstDayOfWeek {
            get => GetValue<DayOfWeek>(SchedulerControl.FirstDayOfWeekProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.FirstDayOfWeekProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "FirstDayOfWeek"), System.ComponentModel.Category("View")]
        public MarkupExtension FirstDayOfWeek_Source {
            get => GetSource_(SchedulerControl.FirstDayOfWeekProperty);
            set => SetSource(SchedulerControl.FirstDayOfWeekProperty, value);
        }
        
        /// <summary>
        /// Takes a WPF DataTemplate. This member only forwards the template under
        /// FlyoutContentTemplateProperty and builds nothing from it.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "FlyoutContentTemplate")]
        public DataTemplate FlyoutContentTemplate {
            get => GetValue<DataTemplate>(SchedulerControl.FlyoutContentTemplateProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.FlyoutContentTemplateProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "FlyoutContentTemplate")]
        public MarkupExtension FlyoutContentTemplate_Source {
            get => GetSource_(SchedulerControl.FlyoutContentTemplateProperty);
            set => SetSource(SchedulerControl.FlyoutContentTemplateProperty, value);
        }
        
        /// <summary>
        /// A grouping choice in the View category, forwarded to GroupTypeProperty as a
        /// SchedulerGroupType value, written with its full DevExpress.XtraScheduler namespace.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "GroupType"), System.ComponentModel.Category("View")]
        public DevExpress.XtraScheduler.SchedulerGroupType GroupType {
            get => GetValue<DevExpress.XtraScheduler.SchedulerGroupType>(SchedulerControl.GroupTypeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.GroupTypeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "GroupType"), System.ComponentModel.Category("View")]
        public MarkupExtension GroupType_Source {
            get => GetSource_(SchedulerControl.GroupTypeProperty);
            set => SetSource(SchedulerControl.GroupTypeProperty, value);
        }
        
        /// <summary>
        /// Bool switch keyed by KeepResourceDistanceOnAppointmentDragProperty. It is independent of
        /// AllowAppointmentDragBetweenResources above, which has its own key.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "KeepResourceDistanceOnAppointmentDrag"), System.ComponentModel.Category("Options")]
        public bool KeepResourceDistanceOnAppointmentDrag {
            get => GetValue<bool>(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "KeepResourceDistanceOnAppointmentDrag"), System.ComponentModel.Category("Options")]
        public MarkupExtension KeepResourceDistanceOnAppointmentDrag_Source {
            get => GetSource_(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty);
            set => SetSource(SchedulerControl.KeepResourceDistanceOnAppointmentDragProperty, value);
        }
        
        /// <summary>
        /// A collection-typed property hidden from property browsers. The setter hands a whole
        /// LabelColorCollection to SetValue; it does not add items to an existing collection.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "LabelColors"), System.ComponentModel.Browsable(false)]
        public LabelColorCollection LabelColors {
            get => GetValue<LabelColorCollection>(SchedulerControl.LabelColorsProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.LabelColorsProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "LabelColors"), System.ComponentModel.Browsable(false)]
        public MarkupExtension LabelColors_Source {
            get => GetSource_(SchedulerControl.LabelColorsProperty);
            set => SetSource(SchedulerControl.LabelColorsProperty, value);
        }
        
        /// <summary>
        /// LimitInterval and SelectedInterval both use DateTimeRange but map to different
        /// dependency properties. This one sits in the Scheduler category, while SelectedInterval
        /// sits in View.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "LimitInterval"), System.ComponentModel.Category("Scheduler")]
        public DateTimeRange LimitInterval {
            get => GetValue<DateTimeRange>(SchedulerControl.LimitIntervalProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.LimitIntervalProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "LimitInterval"), System.ComponentModel.Category("Scheduler")]
        public MarkupExtension LimitInterval_Source {
            get => GetSource_(SchedulerControl.LimitIntervalProperty);
            set => SetSource(SchedulerControl.LimitIntervalProperty, value);
        }
        
        /// <summary>
        /// Accepts any IMessageBoxService implementation from DevExpress.Mvvm. Nothing in this
        /// class calls the service; it is only forwarded under MessageBoxServiceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "MessageBoxService")]
        public DevExpress.Mvvm.IMessageBoxService MessageBoxService {
            get => GetValue<DevExpress.Mvvm.IMessageBoxService>(SchedulerControl.MessageBoxServiceProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.MessageBoxServiceProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "MessageBoxService")]
        public MarkupExtension MessageBoxService_Source {
            get => GetSource_(SchedulerControl.MessageBoxServiceProperty);
            set => SetSource(SchedulerControl.MessageBoxServiceProperty, value);
        }
        
        /// <summary>
        /// Assigned as one whole OptionsContextMenu object. This class exposes none of that
        /// object's inner members separately, and the same holds for OptionsWindows below.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsContextMenu"), System.ComponentModel.Category("Options")]
        public OptionsContextMenu OptionsContextMenu {
            get => GetValue<OptionsContextMenu>(SchedulerControl.OptionsContextMenuProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.OptionsContextMenuProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsContextMenu"), System.ComponentModel.Category("Options")]
        public MarkupExtension OptionsContextMenu_Source {
            get => GetSource_(SchedulerControl.OptionsContextMenuProperty);
            set => SetSource(SchedulerControl.OptionsContextMenuProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsWindows"), System.ComponentModel.Category("Options")]
        public OptionsWindows OptionsWindows {
            get => GetValue<OptionsWindows>(SchedulerControl.OptionsWindowsProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.OptionsWindowsProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsWindows"), System.ComponentModel.Category("Options")]
        public MarkupExtension OptionsWindows_Source {
            get => GetSource_(SchedulerControl.OptionsWindowsProperty);
            set => SetSource(SchedulerControl.OptionsWindowsProperty, value);
        }
        
        /// <summary>
        /// A TimeSpan value; for example, TimeSpan.FromSeconds(30) is passed as 00:00:30 under
        /// RemindersCheckIntervalProperty. This setter itself does not check for zero or negative
        /// durations.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "RemindersCheckInterval")]
        public TimeSpan RemindersCheckInterval {
            get => GetValue<TimeSpan>(SchedulerControl.RemindersCheckIntervalProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.RemindersCheckIntervalProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "RemindersCheckInterval")]
        public MarkupExtension RemindersCheckInterval_Source {
            get => GetSource_(SchedulerControl.RemindersCheckIntervalProperty);
            set => SetSource(SchedulerControl.RemindersCheckIntervalProperty, value);
        }
        
        /// <summary>
        /// Collection-typed and hidden with Browsable(false), like LabelColors. The whole
        /// ResourceBrushSchemaCollection is forwarded as one value.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ResourceBrushSchemas"), System.ComponentModel.Browsable(false)]
        public ResourceBrushSchemaCollection ResourceBrushSchemas {
            get => GetValue<ResourceBrushSchemaCollection>(SchedulerControl.ResourceBrushSchemasProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.ResourceBrushSchemasProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "ResourceBrushSchemas"), System.ComponentModel.Browsable(false)]
        public MarkupExtension ResourceBrushSchemas_Source {
            get => GetSource_(SchedulerControl.ResourceBrushSchemasProperty);
            set => SetSource(SchedulerControl.ResourceBrushSchemasProperty, value);
        }
        
        /// <summary>
        /// Typed as the non-generic System.Collections.IList, so any list, for example an
        /// ObservableCollection of items, can be assigned. The getter returns it as IList.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedAppointmentsSource"), System.ComponentModel.Browsable(false)]
        public global::System.Collections.IList SelectedAppointmentsSource {
            get => GetValue<global::System.Collections.IList>(SchedulerControl.SelectedAppointmentsSourceProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.SelectedAppointmentsSourceProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedAppointmentsSource"), System.ComponentModel.Browsable(false)]
        public MarkupExtension SelectedAppointmentsSource_Source {
            get => GetSource_(SchedulerControl.SelectedAppointmentsSourceProperty);
            set => SetSource(SchedulerControl.SelectedAppointmentsSourceProperty, value);
        }
        
        /// <summary>
        /// The View-category DateTimeRange, keyed by SelectedIntervalProperty and separate from
        /// LimitInterval above.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedInterval"), System.ComponentModel.Category("View")]
        public DateTimeRange SelectedInterval {
            get => GetValue<DateTimeRange>(SchedulerControl.SelectedIntervalProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.SelectedIntervalProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedInterval"), System.ComponentModel.Category("View")]
        public MarkupExtension SelectedInterval_Source {
            get => GetSource_(SchedulerControl.SelectedIntervalProperty);
            set => SetSource(SchedulerControl.SelectedIntervalProperty, value);
        }
        
        /// <summary>
        /// SelectedResource takes a ResourceItem, and SelectedResourceSource below takes any
        /// object; each has its own dependency property. In SelectedResourceSource_Source, the
        /// trailing _Source marks the extension member, while the inner word Source belongs to the
        /// control property name.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResource"), System.ComponentModel.Browsable(false)]
        public ResourceItem SelectedResource {
            get => GetValue<ResourceItem>(SchedulerControl.SelectedResourceProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.SelectedResourceProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResource"), System.ComponentModel.Browsable(false)]
        public MarkupExtension SelectedResource_Source {
            get => GetSource_(SchedulerControl.SelectedResourceProperty);
            set => SetSource(SchedulerControl.SelectedResourceProperty, value);
        }
        
        /// <summary>
        /// Typed as object, so GetValue&lt;object&gt; returns whatever was stored without narrowing
        /// it to any resource type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResourceSource"), System.ComponentModel.Browsable(false)]
        public object SelectedResourceSource {
            get => GetValue<object>(SchedulerControl.SelectedResourceSourceProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.SelectedResourceSourceProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "SelectedResourceSource"), System.ComponentModel.Browsable(false)]
        public MarkupExtension SelectedResourceSource_Source {
            get => GetSource_(SchedulerControl.SelectedResourceSourceProperty);
            set => SetSource(SchedulerControl.SelectedResourceSourceProperty, value);
        }
        
        /// <summary>
        /// Bool without a Category attribute, keyed by ShowBorderProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowBorder")]
        public bool ShowBorder {
            get => GetValue<bool>(SchedulerControl.ShowBorderProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.ShowBorderProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowBorder")]
        public MarkupExtension ShowBorder_Source {
            get => GetSource_(SchedulerControl.ShowBorderProperty);
            set => SetSource(SchedulerControl.ShowBorderProperty, value);
        }
        
        /// <summary>
        /// Bool switch in Options keyed by ShowOnlyResourceAppointmentsProperty; it works alongside
        /// the SelectedResource members only through SchedulerControl.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowOnlyResourceAppointments"), System.ComponentModel.Category("Options")]
        public bool ShowOnlyResourceAppointments {
            get => GetValue<bool>(SchedulerControl.ShowOnlyResourceAppointmentsProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.ShowOnlyResourceAppointmentsProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "ShowOnlyResourceAppointments"), System.ComponentModel.Category("Options")]
        public MarkupExtension ShowOnlyResourceAppointments_Source {
            get => GetSource_(SchedulerControl.ShowOnlyResourceAppointmentsProperty);
            set => SetSource(SchedulerControl.ShowOnlyResourceAppointmentsProperty, value);
        }
        
        /// <summary>
        /// A DateTime forwarded as given under StartProperty. This setter does not consult the
        /// TimeZone member below or convert the value.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "Start"), System.ComponentModel.Category("View")]
        public DateTime Start {
            get => GetValue<DateTime>(SchedulerControl.StartProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.StartProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "Start"), System.ComponentModel.Category("View")]
        public MarkupExtension Start_Source {
            get => GetSource_(SchedulerControl.StartProperty);
            set => SetSource(SchedulerControl.StartProperty, value);
        }
        
        /// <summary>
        /// Takes a System.TimeZoneInfo, for example TimeZoneInfo.Utc. Start and TimeZone are
        /// independent entries in this style.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "TimeZone"), System.ComponentModel.Category("View")]
        public TimeZoneInfo TimeZone {
            get => GetValue<TimeZoneInfo>(SchedulerControl.TimeZoneProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.TimeZoneProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "TimeZone"), System.ComponentModel.Category("View")]
        public MarkupExtension TimeZone_Source {
            get => GetSource_(SchedulerControl.TimeZoneProperty);
            set => SetSource(SchedulerControl.TimeZoneProperty, value);
        }
        
        /// <summary>
        /// WorkDays and WorkTime below carry no Category attribute. They forward a WeekDays value
        /// and a TimeSpanRange value to their own dependency properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkDays")]
        public DevExpress.XtraScheduler.WeekDays WorkDays {
            get => GetValue<DevExpress.XtraScheduler.WeekDays>(SchedulerControl.WorkDaysProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.WorkDaysProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkDays")]
        public MarkupExtension WorkDays_Source {
            get => GetSource_(SchedulerControl.WorkDaysProperty);
            set => SetSource(SchedulerControl.WorkDaysProperty, value);
        }
        
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkTime")]
        public TimeSpanRange WorkTime {
            get => GetValue<TimeSpanRange>(SchedulerControl.WorkTimeProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.WorkTimeProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "WorkTime")]
        public MarkupExtension WorkTime_Source {
            get => GetSource_(SchedulerControl.WorkTimeProperty);
            set => SetSource(SchedulerControl.WorkTimeProperty, value);
        }
        
        /// <summary>
        /// EditorBrowsable(Never) keeps this pair out of code-completion listings for code that
        /// references the assembly, yet it stays public and usable. A property browser follows
        /// Browsable rather than this attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsDefaultContextMenuTemplate"), System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
        public DataTemplate OptionsDefaultContextMenuTemplate {
            get => GetValue<DataTemplate>(SchedulerControl.OptionsDefaultContextMenuTemplateProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.OptionsDefaultContextMenuTemplateProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "OptionsDefaultContextMenuTemplate"), System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension OptionsDefaultContextMenuTemplate_Source {
            get => GetSource_(SchedulerControl.OptionsDefaultContextMenuTemplateProperty);
            set => SetSource(SchedulerControl.OptionsDefaultContextMenuTemplateProperty, value);
        }
        
        /// <summary>
        /// Typed as SchedulerControl itself and keyed by SchedulerControl.SchedulerProperty; this
        /// member only forwards the reference it is given.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "Scheduler")]
        public SchedulerControl Scheduler {
            get => GetValue<SchedulerControl>(SchedulerControl.SchedulerProperty, typeof(SchedulerControl));
            set => SetValue(SchedulerControl.SchedulerProperty, value);
        }
        [DXTypedStyleDescription(typeof(SchedulerControl), "Scheduler")]
        public MarkupExtension Scheduler_Source {
            get => GetSource_(SchedulerControl.SchedulerProperty);
            set => SetSource(SchedulerControl.SchedulerProperty, value);
        }
        
        /// <summary>
        /// Events follow a different pattern from the properties. There is no typed and _Source
        /// pair; add and remove hand the delegate to AddHandler and RemoveHandler keyed by the
        /// routed event field AppointmentWindowShowingEvent. Every event below is in the Events
        /// category and has its own handler delegate type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "AppointmentWindowShowing"), System.ComponentModel.Category("Events")]
        public event AppointmentWindowShowingEventHandler AppointmentWindowShowing {
            // remove must name the same routed event field as add; otherwise a handler attached
            // here could not be taken off the event it was added to.
            add { AddHandler(SchedulerControl.AppointmentWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.AppointmentWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// Same forwarding, keyed by DeleteOccurrenceWindowShowingEvent with a
        /// DeleteOccurrenceWindowShowingEventHandler delegate.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "DeleteOccurrenceWindowShowing"), System.ComponentModel.Category("Events")]
        public event DeleteOccurrenceWindowShowingEventHandler DeleteOccurrenceWindowShowing {
            add { AddHandler(SchedulerControl.DeleteOccurrenceWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.DeleteOccurrenceWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// Same forwarding, keyed by EditOccurrenceWindowShowingEvent; its delegate type differs
        /// from the delete variant above.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "EditOccurrenceWindowShowing"), System.ComponentModel.Category("Events")]
        public event EditOccurrenceWindowShowingEventHandler EditOccurrenceWindowShowing {
            add { AddHandler(SchedulerControl.EditOccurrenceWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.EditOccurrenceWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// Keyed by GotoDateWindowShowingEvent; add and remove use the same field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "GotoDateWindowShowing"), System.ComponentModel.Category("Events")]
        public event GotoDateWindowShowingEventHandler GotoDateWindowShowing {
            add { AddHandler(SchedulerControl.GotoDateWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.GotoDateWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// Keyed by PopupMenuShowingEvent. Its handler type is PopupMenuShowingEventHandler, not a
        /// window-showing handler like its neighbours.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "PopupMenuShowing"), System.ComponentModel.Category("Events")]
        public event PopupMenuShowingEventHandler PopupMenuShowing {
            add { AddHandler(SchedulerControl.PopupMenuShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.PopupMenuShowingEvent, value); }
        }
        
        /// <summary>
        /// Keyed by RecurrenceWindowShowingEvent with its own RecurrenceWindowShowingEventHandler
        /// delegate.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "RecurrenceWindowShowing"), System.ComponentModel.Category("Events")]
        public event RecurrenceWindowShowingEventHandler RecurrenceWindowShowing {
            add { AddHandler(SchedulerControl.RecurrenceWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.RecurrenceWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// Keyed by RemindersWindowShowingEvent; it is separate from the AllowReminders property,
        /// which is a stored value rather than an event.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "RemindersWindowShowing"), System.ComponentModel.Category("Events")]
        public event RemindersWindowShowingEventHandler RemindersWindowShowing {
            add { AddHandler(SchedulerControl.RemindersWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.RemindersWindowShowingEvent, value); }
        }
        
        /// <summary>
        /// The last event, keyed by TimeRulerWindowShowingEvent; add and remove forward to
        /// AddHandler and RemoveHandler like the others.
        /// </summary>
        [DXTypedStyleDescription(typeof(SchedulerControl), "TimeRulerWindowShowing"), System.ComponentModel.Category("Events")]
        public event TimeRulerWindowShowingEventHandler TimeRulerWindowShowing {
            add { AddHandler(SchedulerControl.TimeRulerWindowShowingEvent, value); }
            remove { RemoveHandler(SchedulerControl.TimeRulerWindowShowingEvent, value); }
        }
    }
}
