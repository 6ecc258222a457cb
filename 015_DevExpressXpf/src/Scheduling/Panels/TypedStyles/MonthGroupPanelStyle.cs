/*
 * Exposes the settable dependency properties of MonthGroupPanel as ordinary typed CLR properties
 * of a style object, so a style for the panel can be written with checked property names and value
 * types. Every property forwards to base-class helpers, keyed by the matching MonthGroupPanel
 * dependency property. The plain form goes through GetValue<T> and SetValue. A twin ending in
 * _Source goes through GetSource_ and SetSource with a MarkupExtension. Both members of a pair
 * carry the same DXTypedStyleDescription, which names the panel type and the property.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using System;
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
	/// Derives from GroupPanelBaseStyle, so members for the base group panel come from there. Only
	/// properties registered on MonthGroupPanel itself are added here, each as a value form and a
	/// _Source form.
	/// </summary>
	public class MonthGroupPanelStyle : GroupPanelBaseStyle {
		/// <summary>
		/// Reports MonthGroupPanel as the style's target. Every key used below is a MonthGroupPanel
		/// field, so retargeting this override to another type would leave all the keys still
		/// pointing at MonthGroupPanel.
		/// </summary>
		protected override Type GetTargetType() { return typeof(MonthGroupPanel); }
		/// <summary>
		/// This is the value form. The getter asks GetValue&lt;Style&gt; with the MonthGroupPanel
		/// key and owner type, and the setter hands the assigned Style to SetValue under that same
		/// key.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsContainerStyle")]
		public Style AppointmentsContainerStyle { get { return GetValue<Style>(MonthGroupPanel.AppointmentsContainerStyleProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// This is the markup form of the same property. It shares the key used by
		/// AppointmentsContainerStyle, so a MarkupExtension set here and a Style set on the value
		/// form both address one dependency property. The getter returns GetSource_'s result for
		/// that key.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsContainerStyle")]
		public MarkupExtension AppointmentsContainerStyle_Source { get { return GetSource_(MonthGroupPanel.AppointmentsContainerStyleProperty); } set { SetSource(MonthGroupPanel.AppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// The generic argument given to GetValue must equal the declared property type, here bool,
		/// or the getter does not compile.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRendering")]
		public bool AppointmentsDeferredRendering { get { return GetValue<bool>(MonthGroupPanel.AppointmentsDeferredRenderingProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsDeferredRenderingProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRendering")]
		public MarkupExtension AppointmentsDeferredRendering_Source { get { return GetSource_(MonthGroupPanel.AppointmentsDeferredRenderingProperty); } set { SetSource(MonthGroupPanel.AppointmentsDeferredRenderingProperty, value); } }
		/// <summary>
		/// Typed as int, so a value such as 3 set from a style reaches SetValue as an int under
		/// AppointmentsDeferredRenderingRangeProperty. The count properties further down are typed
		/// as double instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRenderingRange")]
		public int AppointmentsDeferredRenderingRange { get { return GetValue<int>(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsDeferredRenderingRange")]
		public MarkupExtension AppointmentsDeferredRenderingRange_Source { get { return GetSource_(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty); } set { SetSource(MonthGroupPanel.AppointmentsDeferredRenderingRangeProperty, value); } }
		/// <summary>
		/// Carries a DoubleAnimation for AppointmentsOpacityAnimationProperty. The bool
		/// IsAppointmentsOpacityAnimationEnabled pair at the end is a separate property with its
		/// own key.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsOpacityAnimation")]
		public DoubleAnimation AppointmentsOpacityAnimation { get { return GetValue<DoubleAnimation>(MonthGroupPanel.AppointmentsOpacityAnimationProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.AppointmentsOpacityAnimationProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "AppointmentsOpacityAnimation")]
		public MarkupExtension AppointmentsOpacityAnimation_Source { get { return GetSource_(MonthGroupPanel.AppointmentsOpacityAnimationProperty); } set { SetSource(MonthGroupPanel.AppointmentsOpacityAnimationProperty, value); } }
		/// <summary>
		/// Accepts any IEnumerable&lt;MonthCellContainerViewModel&gt;. The getter returns it as
		/// that interface, so callers of this property see only enumeration and not list
		/// operations.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainers")]
		public IEnumerable<MonthCellContainerViewModel> CellContainers { get { return GetValue<IEnumerable<MonthCellContainerViewModel>>(MonthGroupPanel.CellContainersProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellContainersProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainers")]
		public MarkupExtension CellContainers_Source { get { return GetSource_(MonthGroupPanel.CellContainersProperty); } set { SetSource(MonthGroupPanel.CellContainersProperty, value); } }
		/// <summary>
		/// CellContainersPerPage and CellsCount are both typed double. An integer such as 7
		/// assigned from C# is converted to 7.0 before it reaches SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainersPerPage")]
		public double CellContainersPerPage { get { return GetValue<double>(MonthGroupPanel.CellContainersPerPageProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellContainersPerPageProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellContainersPerPage")]
		public MarkupExtension CellContainersPerPage_Source { get { return GetSource_(MonthGroupPanel.CellContainersPerPageProperty); } set { SetSource(MonthGroupPanel.CellContainersPerPageProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellsCount")]
		public double CellsCount { get { return GetValue<double>(MonthGroupPanel.CellsCountProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.CellsCountProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "CellsCount")]
		public MarkupExtension CellsCount_Source { get { return GetSource_(MonthGroupPanel.CellsCountProperty); } set { SetSource(MonthGroupPanel.CellsCountProperty, value); } }
		/// <summary>
		/// This is a second Style-typed pair, keyed by DragAppointmentsContainerStyleProperty. It
		/// is independent of AppointmentsContainerStyle, so setting one leaves the other's key
		/// untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "DragAppointmentsContainerStyle")]
		public Style DragAppointmentsContainerStyle { get { return GetValue<Style>(MonthGroupPanel.DragAppointmentsContainerStyleProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.DragAppointmentsContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "DragAppointmentsContainerStyle")]
		public MarkupExtension DragAppointmentsContainerStyle_Source { get { return GetSource_(MonthGroupPanel.DragAppointmentsContainerStyleProperty); } set { SetSource(MonthGroupPanel.DragAppointmentsContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "IsAppointmentsOpacityAnimationEnabled")]
		public bool IsAppointmentsOpacityAnimationEnabled { get { return GetValue<bool>(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty, typeof(MonthGroupPanel)); } set { SetValue(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthGroupPanel), "IsAppointmentsOpacityAnimationEnabled")]
		public MarkupExtension IsAppointmentsOpacityAnimationEnabled_Source { get { return GetSource_(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty); } set { SetSource(MonthGroupPanel.IsAppointmentsOpacityAnimationEnabledProperty, value); } }
	}
}
