// Stand-in for the outside WPF controls library (Scheduling): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Scheduling {
	public partial class AgendaView : global::DevExpress.Xpf.Scheduling.SchedulerFrameworkComponent {
		/// <summary>
		/// Every property in this stub is registered without metadata. Each one therefore starts at
		/// its type's default value: false, 0 or null. Setting one only stores the value and runs
		/// no change callback, coercion or layout work, whereas the library's controls act on these
		/// values when drawing. Several are typed object here where the library uses a concrete
		/// type, such as a template, a style or the scheduler control. So this stub accepts a value
		/// of any type that the library would reject.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AppointmentDisplayOptionsProperty = global::System.Windows.DependencyProperty.Register("AppointmentDisplayOptions", typeof(object), typeof(AgendaView));
	}
	public partial class AppointmentDragResizeMode {
	}
	public partial class AppointmentInplaceEditorViewModel {
	}
	public partial class AppointmentLabelMappings {
	}
	public partial class AppointmentMappings {
	}
	public partial class AppointmentStatusMappings {
	}
	/// <summary>
	/// Every event handler delegate in this stub takes plain EventArgs. The library's handlers take
	/// event-specific argument classes, so a handler written against this stub gets none of the
	/// event's data.
	/// </summary>
	public delegate void AppointmentWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public delegate void CreateGroupSourceObjectEventHandler(object sender, global::System.EventArgs e);
	public delegate void CreateResourceSourceObjectEventHandler(object sender, global::System.EventArgs e);
	public partial class DateHeader : global::DevExpress.Xpf.Scheduling.SchedulerFrameworkComponent {
		public static readonly global::System.Windows.DependencyProperty AutoAdjustDateRangesProperty = global::System.Windows.DependencyProperty.Register("AutoAdjustDateRanges", typeof(bool), typeof(DateHeader));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(DateHeader));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(DateHeader));
		public static readonly global::System.Windows.DependencyProperty DateHeaderRangesProperty = global::System.Windows.DependencyProperty.Register("DateHeaderRanges", typeof(global::DevExpress.XtraScheduler.RangeList), typeof(DateHeader));
		public static readonly global::System.Windows.DependencyProperty StyleProperty = global::System.Windows.DependencyProperty.Register("Style", typeof(object), typeof(DateHeader));
	}
	public delegate void DeleteOccurrenceWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public delegate void EditOccurrenceWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public delegate void GotoDateWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public partial class IDataSourceBase {
	}
	public partial class LabelColorCollection {
	}
	public partial class MoreButtonVisibility {
	}
	public partial class OptionsContextMenu {
	}
	public partial class OptionsWindows {
	}
	public delegate void PopupMenuShowingEventHandler(object sender, global::System.EventArgs e);
	public delegate void RecurrenceWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public delegate void RemindersWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public partial class ResourceBrushSchemaCollection {
	}
	public partial class ResourceControl : global::DevExpress.Xpf.Scheduling.SchedulerFrameworkComponent {
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(ResourceControl));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ResourceControl));
		public static readonly global::System.Windows.DependencyProperty ResourceProperty = global::System.Windows.DependencyProperty.Register("Resource", typeof(object), typeof(ResourceControl));
		public static readonly global::System.Windows.DependencyProperty ResourceLabelAutoFitMaxWidthProperty = global::System.Windows.DependencyProperty.Register("ResourceLabelAutoFitMaxWidth", typeof(double), typeof(ResourceControl));
		public static readonly global::System.Windows.DependencyProperty ResourceLabelWidthProperty = global::System.Windows.DependencyProperty.Register("ResourceLabelWidth", typeof(double), typeof(ResourceControl));
		public static readonly global::System.Windows.DependencyProperty StyleProperty = global::System.Windows.DependencyProperty.Register("Style", typeof(object), typeof(ResourceControl));
	}
	public delegate void ResourceItemEventHandler(object sender, global::System.EventArgs e);
	public partial class ResourceMappings {
	}
	public partial class ResourceTreeCommands {
	}
	public partial class ResourceTreeControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// Here the class is a bare DependencyObject, and all of its properties are registered as
		/// attached. The library's resource tree is a visual control. Nothing in this stub builds a
		/// tree, reads these values, or shows a menu or search panel.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualCellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowDragDropProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowDragDrop", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowEditingProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowEditing", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowGroupCreateProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowGroupCreate", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowGroupDeleteProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowGroupDelete", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowResourceCreateProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowResourceCreate", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AllowResourceDeleteProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowResourceDelete", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty AutoExpandAllNodesProperty = global::System.Windows.DependencyProperty.RegisterAttached("AutoExpandAllNodes", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty CommandsProperty = global::System.Windows.DependencyProperty.RegisterAttached("Commands", typeof(global::DevExpress.Xpf.Scheduling.ResourceTreeCommands), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupCaptionFieldNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupCaptionFieldName", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupCellTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupCellTemplate", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupCheckBoxFieldNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupCheckBoxFieldName", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupKeyFieldNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupKeyFieldName", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupParentFieldNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupParentFieldName", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty GroupsSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupsSource", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty NewGroupTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("NewGroupText", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty NewResourceTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("NewResourceText", typeof(string), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty ResourceCellTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ResourceCellTemplate", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty ResourceTreeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ResourceTree", typeof(global::DevExpress.Xpf.Scheduling.ResourceTreeControl), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty RootValueProperty = global::System.Windows.DependencyProperty.RegisterAttached("RootValue", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty RowContextMenuProperty = global::System.Windows.DependencyProperty.RegisterAttached("RowContextMenu", typeof(global::DevExpress.Xpf.Bars.BarPopupBase), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty SchedulerProperty = global::System.Windows.DependencyProperty.RegisterAttached("Scheduler", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowBorder", typeof(bool), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty ShowSearchPanelModeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowSearchPanelMode", typeof(global::DevExpress.Xpf.Grid.ShowSearchPanelMode), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty TreeListControlStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("TreeListControlStyle", typeof(object), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.DependencyProperty TreeListViewStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("TreeListViewStyle", typeof(object), typeof(ResourceTreeControl));
		/// <summary>
		/// These routed events are only registered. No code in this stub raises them, so handlers
		/// attached for them never run here, unlike in the library, where the tree raises them
		/// during editing and right-clicks.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent CreateGroupSourceObjectEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CreateGroupSourceObject", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Scheduling.CreateGroupSourceObjectEventHandler), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.RoutedEvent CreateResourceSourceObjectEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CreateResourceSourceObject", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Scheduling.CreateResourceSourceObjectEventHandler), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.RoutedEvent InitNewResourceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InitNewResource", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Scheduling.ResourceItemEventHandler), typeof(ResourceTreeControl));
		public static readonly global::System.Windows.RoutedEvent RowContextMenuShowingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowContextMenuShowing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Scheduling.ResourceTreeRowContextMenuShowingEventHandler), typeof(ResourceTreeControl));
	}
	public delegate void ResourceTreeRowContextMenuShowingEventHandler(object sender, global::System.EventArgs e);
	public partial class SchedulerCommands {
	}
	public partial class SchedulerFrameworkComponent : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
	}
	public partial class SchedulerPrintAdapter {
	}
	public delegate void TimeRulerWindowShowingEventHandler(object sender, global::System.EventArgs e);
	public partial class TimeScaleBase : global::DevExpress.Xpf.Scheduling.SchedulerFrameworkComponent {
		public static readonly global::System.Windows.DependencyProperty CaptionProperty = global::System.Windows.DependencyProperty.Register("Caption", typeof(string), typeof(TimeScaleBase));
		public static readonly global::System.Windows.DependencyProperty DescriptionProperty = global::System.Windows.DependencyProperty.Register("Description", typeof(string), typeof(TimeScaleBase));
		public static readonly global::System.Windows.DependencyProperty DisplayFormatProperty = global::System.Windows.DependencyProperty.Register("DisplayFormat", typeof(string), typeof(TimeScaleBase));
		public static readonly global::System.Windows.DependencyProperty DisplayFormatsProperty = global::System.Windows.DependencyProperty.Register("DisplayFormats", typeof(object), typeof(TimeScaleBase));
		public static readonly global::System.Windows.DependencyProperty ShowHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowHeaders", typeof(bool), typeof(TimeScaleBase));
	}
}
namespace DevExpress.Xpf.Scheduling.Editors {
	public partial class AppointmentInplaceEditorControl : global::DevExpress.Xpf.Scheduling.Editors.InplaceEditorControl {
	}
	public partial class AppointmentResourcesEdit : global::DevExpress.Xpf.Scheduling.Editors.ItemComboBoxEdit {
	}
	public partial class AppointmentResourcesEditSettings : global::DevExpress.Xpf.Scheduling.Editors.ItemComboBoxEditSettings {
	}
	public partial class CellInplaceEditorControl : global::DevExpress.Xpf.Scheduling.Editors.InplaceEditorControl {
	}
	public partial class DurationEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
	public partial class DurationEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
	}
	public partial class InplaceEditorControl : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty EditorViewModelProperty = global::System.Windows.DependencyProperty.Register("EditorViewModel", typeof(global::DevExpress.Xpf.Scheduling.AppointmentInplaceEditorViewModel), typeof(InplaceEditorControl));
	}
	public partial class ItemComboBoxEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
		public static readonly global::System.Windows.DependencyProperty ItemsCollectionProperty = global::System.Windows.DependencyProperty.Register("ItemsCollection", typeof(global::DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection), typeof(ItemComboBoxEdit));
		public static readonly global::System.Windows.DependencyProperty SchedulerProperty = global::System.Windows.DependencyProperty.Register("Scheduler", typeof(object), typeof(ItemComboBoxEdit));
	}
	public partial class ItemComboBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
		public static readonly global::System.Windows.DependencyProperty ItemsCollectionProperty = global::System.Windows.DependencyProperty.Register("ItemsCollection", typeof(global::DevExpress.Xpf.Scheduling.Editors.ItemObservableCollection), typeof(ItemComboBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty SchedulerProperty = global::System.Windows.DependencyProperty.Register("Scheduler", typeof(object), typeof(ItemComboBoxEditSettings));
	}
	public partial class ItemObservableCollection {
	}
	public partial class MonthEdit : global::DevExpress.Xpf.Scheduling.Editors.NamedElementComboBoxEdit {
	}
	public partial class MonthEditSettings : global::DevExpress.Xpf.Scheduling.Editors.NamedElementComboBoxEditSettings {
	}
	public partial class NamedElementComboBoxEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
	public partial class NamedElementComboBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
	}
	public partial class RecurrenceRangeControl {
	}
	public partial class RecurrenceTypeControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty RecurrenceTypeProperty = global::System.Windows.DependencyProperty.Register("RecurrenceType", typeof(object), typeof(RecurrenceTypeControl));
		public static readonly global::System.Windows.DependencyProperty RecurrenceTypesProperty = global::System.Windows.DependencyProperty.Register("RecurrenceTypes", typeof(object), typeof(RecurrenceTypeControl));
	}
}
namespace DevExpress.Xpf.Scheduling.Extensions {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Menu {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Panels {
	public partial class GroupPanelBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.RegisterAttached("View", typeof(object), typeof(GroupPanelBase));
	}
	public partial class IItemData {
	}
	public partial class ItemData : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ItemDataProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemData", typeof(global::DevExpress.Xpf.Scheduling.Panels.IItemData), typeof(ItemData));
	}
	public partial class MonthCellContainerViewModel {
	}
	public partial class MonthGroupPanel : global::DevExpress.Xpf.Scheduling.Panels.GroupPanelBase {
		public static readonly global::System.Windows.DependencyProperty AppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("AppointmentsContainerStyle", typeof(object), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty AppointmentsDeferredRenderingProperty = global::System.Windows.DependencyProperty.Register("AppointmentsDeferredRendering", typeof(bool), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty AppointmentsDeferredRenderingRangeProperty = global::System.Windows.DependencyProperty.Register("AppointmentsDeferredRenderingRange", typeof(int), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty AppointmentsOpacityAnimationProperty = global::System.Windows.DependencyProperty.Register("AppointmentsOpacityAnimation", typeof(object), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty CellContainersProperty = global::System.Windows.DependencyProperty.Register("CellContainers", typeof(object), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty CellContainersPerPageProperty = global::System.Windows.DependencyProperty.Register("CellContainersPerPage", typeof(double), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty CellsCountProperty = global::System.Windows.DependencyProperty.Register("CellsCount", typeof(double), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty DragAppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("DragAppointmentsContainerStyle", typeof(object), typeof(MonthGroupPanel));
		public static readonly global::System.Windows.DependencyProperty IsAppointmentsOpacityAnimationEnabledProperty = global::System.Windows.DependencyProperty.Register("IsAppointmentsOpacityAnimationEnabled", typeof(bool), typeof(MonthGroupPanel));
	}
	public partial class ScrollPanelBase {
	}
	public partial class TimeRulerGroupPanel : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualTimeMarkerVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualTimeMarkerVisibility", typeof(object), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty CellsCountProperty = global::System.Windows.DependencyProperty.RegisterAttached("CellsCount", typeof(double), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty ScrollOffsetProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScrollOffset", typeof(double), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeMarkerPositionProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeMarkerPosition", typeof(double), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeMarkerStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeMarkerStyle", typeof(object), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeMarkerVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeMarkerVisibility", typeof(object), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeRulerHeadersSizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeRulerHeadersSize", typeof(double), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeRulerSizeProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeRulerSize", typeof(double), typeof(TimeRulerGroupPanel));
		public static readonly global::System.Windows.DependencyProperty TimeRulersProperty = global::System.Windows.DependencyProperty.RegisterAttached("TimeRulers", typeof(object), typeof(TimeRulerGroupPanel));
	}
	public partial class TimeRulerViewModel {
	}
	public partial class TimelineAutoHeightGroupPanel : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AppointmentsContainerPanelStyleProperty = global::System.Windows.DependencyProperty.Register("AppointmentsContainerPanelStyle", typeof(object), typeof(TimelineAutoHeightGroupPanel));
		public static readonly global::System.Windows.DependencyProperty DragAppointmentsContainerPanelStyleProperty = global::System.Windows.DependencyProperty.Register("DragAppointmentsContainerPanelStyle", typeof(object), typeof(TimelineAutoHeightGroupPanel));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(TimelineAutoHeightGroupPanel));
		public static readonly global::System.Windows.DependencyProperty VisualDataProperty = global::System.Windows.DependencyProperty.Register("VisualData", typeof(object), typeof(TimelineAutoHeightGroupPanel));
	}
	public partial class TimelineViewVisualData {
	}
}
namespace DevExpress.Xpf.Scheduling.Printing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Reporting {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Themes {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.UIAutomation {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class AllDayAppointmentControl : global::DevExpress.Xpf.Scheduling.Visual.AppointmentHorizontalControl {
	}
	public partial class AllDayAppointmentDragControl : global::DevExpress.Xpf.Scheduling.Visual.AllDayAppointmentControl {
	}
	public partial class AllDayCellControl : global::System.Windows.Controls.Control {
	}
	public partial class AppointmentHorizontalControl : global::System.Windows.Controls.Control {
	}
	public partial class AppointmentVerticalControl : global::System.Windows.Controls.Control {
	}
	public partial class CellBrushSchema {
	}
	public partial class DayAppointmentControl : global::DevExpress.Xpf.Scheduling.Visual.AppointmentVerticalControl {
	}
	public partial class DayAppointmentDragControl : global::DevExpress.Xpf.Scheduling.Visual.DayAppointmentControl {
	}
	public partial class DayCellControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// No class in this namespace sets a default style key or template. An instance therefore
		/// shows nothing until a style gives it a template, whereas the library ships themed
		/// default templates for its controls.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsHourBoundaryProperty = global::System.Windows.DependencyProperty.Register("IsHourBoundary", typeof(bool), typeof(DayCellControl));
		public static readonly global::System.Windows.DependencyProperty IsWorkTimeProperty = global::System.Windows.DependencyProperty.Register("IsWorkTime", typeof(bool), typeof(DayCellControl));
	}
	public partial class DayViewControlBase : global::DevExpress.Xpf.Scheduling.Visual.ViewControlBase {
		public static readonly global::System.Windows.DependencyProperty AllDayAppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("AllDayAppointmentsContainerStyle", typeof(global::System.Windows.Style), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty AllDayAreaSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("AllDayAreaSeparatorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty AllDayDragAppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("AllDayDragAppointmentsContainerStyle", typeof(global::System.Windows.Style), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty AppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("AppointmentsContainerStyle", typeof(global::System.Windows.Style), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty CellWidthProperty = global::System.Windows.DependencyProperty.Register("CellWidth", typeof(double), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty DateHeaderSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("DateHeaderSeparatorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty DayGroupSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("DayGroupSeparatorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty DragAppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("DragAppointmentsContainerStyle", typeof(global::System.Windows.Style), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty ResourceHeaderSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("ResourceHeaderSeparatorTemplate", typeof(global::System.Windows.DataTemplate), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty TimeMarkerStyleProperty = global::System.Windows.DependencyProperty.Register("TimeMarkerStyle", typeof(global::System.Windows.Style), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty ViewportHeightProperty = global::System.Windows.DependencyProperty.Register("ViewportHeight", typeof(double), typeof(DayViewControlBase));
		public static readonly global::System.Windows.DependencyProperty VisualDataProperty = global::System.Windows.DependencyProperty.Register("VisualData", typeof(global::DevExpress.Xpf.Scheduling.VisualData.DayViewVisualDataBase), typeof(DayViewControlBase));
	}
	public partial class DayViewGroupByDateControl : global::DevExpress.Xpf.Scheduling.Visual.DayViewControlBase {
	}
	public partial class DayViewGroupByResourceControl : global::DevExpress.Xpf.Scheduling.Visual.DayViewControlBase {
	}
	public partial class DeleteOccurrenceWindow {
	}
	public partial class EditOccurrenceWindow {
	}
	public partial class GotoDateWindow {
	}
	public partial class MonthAppointmentControl : global::DevExpress.Xpf.Scheduling.Visual.AppointmentHorizontalControl {
	}
	public partial class MonthAppointmentDragControl : global::DevExpress.Xpf.Scheduling.Visual.MonthAppointmentControl {
	}
	public partial class MonthCellControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty DateStringProperty = global::System.Windows.DependencyProperty.Register("DateString", typeof(string), typeof(MonthCellControl));
		public static readonly global::System.Windows.DependencyProperty DayStringFormatProperty = global::System.Windows.DependencyProperty.Register("DayStringFormat", typeof(string), typeof(MonthCellControl));
		public static readonly global::System.Windows.DependencyProperty FirstDayOfMonthStringFormatProperty = global::System.Windows.DependencyProperty.Register("FirstDayOfMonthStringFormat", typeof(string), typeof(MonthCellControl));
		public static readonly global::System.Windows.DependencyProperty FirstDayOfYearStringFormatProperty = global::System.Windows.DependencyProperty.Register("FirstDayOfYearStringFormat", typeof(string), typeof(MonthCellControl));
		public static readonly global::System.Windows.DependencyProperty TodayBorderBackgroundProperty = global::System.Windows.DependencyProperty.Register("TodayBorderBackground", typeof(object), typeof(MonthCellControl));
		public static readonly global::System.Windows.DependencyProperty TodayBorderThicknessProperty = global::System.Windows.DependencyProperty.Register("TodayBorderThickness", typeof(double), typeof(MonthCellControl));
	}
	public partial class MonthCellDatePresenter {
	}
	public partial class MonthViewControlBase : global::DevExpress.Xpf.Scheduling.Visual.ViewControlBase {
		public static readonly global::System.Windows.DependencyProperty AppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("AppointmentsContainerStyle", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty AppointmentsViewportProperty = global::System.Windows.DependencyProperty.Register("AppointmentsViewport", typeof(int), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty CellHeightProperty = global::System.Windows.DependencyProperty.Register("CellHeight", typeof(double), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty DateHeaderSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("DateHeaderSeparatorTemplate", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty DragAppointmentsContainerStyleProperty = global::System.Windows.DependencyProperty.Register("DragAppointmentsContainerStyle", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty MonthGroupSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("MonthGroupSeparatorTemplate", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty ResourceHeaderSeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("ResourceHeaderSeparatorTemplate", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(MonthViewControlBase));
		public static readonly global::System.Windows.DependencyProperty VisualDataProperty = global::System.Windows.DependencyProperty.Register("VisualData", typeof(object), typeof(MonthViewControlBase));
	}
	public partial class MonthViewGroupByDateControl : global::DevExpress.Xpf.Scheduling.Visual.MonthViewControlBase {
	}
	public partial class MonthViewGroupByResourceControl : global::DevExpress.Xpf.Scheduling.Visual.MonthViewControlBase {
	}
	public partial class RecurrenceWindow {
	}
	public partial class RemindersWindow {
	}
	public partial class ResourceHeaderViewModel {
	}
	public partial class TimeRulerWindow {
	}
	public partial class TimelineAppointmentControl : global::DevExpress.Xpf.Scheduling.Visual.AppointmentHorizontalControl {
	}
	public partial class TimelineAppointmentDragControl : global::DevExpress.Xpf.Scheduling.Visual.TimelineAppointmentControl {
	}
	public partial class TimelineCellContainerViewModel {
	}
	public partial class TimelineCellControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty IsWorkTimeProperty = global::System.Windows.DependencyProperty.Register("IsWorkTime", typeof(bool), typeof(TimelineCellControl));
	}
	public partial class TimelineViewControl : global::DevExpress.Xpf.Scheduling.Visual.ViewControlBase {
	}
	public partial class TimelineViewVisualData {
	}
	public partial class ViewControlBase : global::System.Windows.Controls.Control {
	}
}
namespace DevExpress.Xpf.Scheduling.VisualData {
	public partial class DayViewVisualDataBase {
	}
	public partial class IViewVisualData {
	}
	public partial class MonthViewVisualData {
	}
}
