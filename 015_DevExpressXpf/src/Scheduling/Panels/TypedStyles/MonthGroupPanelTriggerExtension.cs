/*
 * Provides the trigger-side counterparts of the MonthGroupPanel style properties. Each typed
 * property forwards through GetValue<T> and SetValue to the same MonthGroupPanel
 * dependency-property keys that the style class uses. Unlike the style class, it has no _Source
 * members and no GetTargetType override, so values are given only in their typed form.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using System.Collections.Generic;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Media.Animation;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Scheduling;
	using DevExpress.Xpf.Scheduling.VisualData;
	using DevExpress.Xpf.Scheduling.Panels;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Inherits GroupPanelBaseTriggerExtension for the base panel's members. The members here
	/// mirror the value forms of MonthGroupPanelStyle one for one and in the same order, so a
	/// property added there would need its own entry here to be settable from a trigger.
	/// </summary>
	public class MonthGroupPanelTriggerExtension : GroupPanelBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsContainerStyle")]
		public Style AppointmentsContainerStyle { get { return GetValue<Style>(MonthGroupPanel.AppointmentsContainerStyleProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// AppointmentsDeferredRendering and the int AppointmentsDeferredRenderingRange below use
		/// separate keys, so a trigger may set either one without the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRendering")]
		public bool AppointmentsDeferredRendering { get { return GetValue<bool>(MonthGroupPanel.AppointmentsDeferredRenderingProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsDeferredRenderingProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRenderingRange")]
		public int AppointmentsDeferredRenderingRange { get { return GetValue<int>(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsOpacityAnimation")]
		public DoubleAnimation AppointmentsOpacityAnimation { get { return GetValue<DoubleAnimation>(MonthGroupPanel.AppointmentsOpacityAnimationProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsOpacityAnimationProperty, value); } }
		/// <summary>
		/// As in the style class, the collection is exposed as
		/// IEnumerable&lt;MonthCellContainerViewModel&gt;. GetValue's type argument must stay equal
		/// to this declared type for the getter to compile.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainers")]
		public IEnumerable<MonthCellContainerViewModel> CellContainers { get { return GetValue<IEnumerable<MonthCellContainerViewModel>>(MonthGroupPanel.CellContainersProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellContainersProperty, value); } }
		/// <summary>
		/// Both counts are double here too. The value passed to SetValue is the double itself, with
		/// no rounding in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainersPerPage")]
		public double CellContainersPerPage { get { return GetValue<double>(MonthGroupPanel.CellContainersPerPageProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellContainersPerPageProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellsCount")]
		public double CellsCount { get { return GetValue<double>(MonthGroupPanel.CellsCountProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellsCountProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "DragAppointmentsContainerStyle")]
		public Style DragAppointmentsContainerStyle { get { return GetValue<Style>(MonthGroupPanel.DragAppointmentsContainerStyleProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.DragAppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// Holds the bool companion of AppointmentsOpacityAnimation, keyed separately from the
		/// DoubleAnimation property above.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "IsAppointmentsOpacityAnimationEnabled")]
		public bool IsAppointmentsOpacityAnimationEnabled { get { return GetValue<bool>(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty, value); } }
	}
}
