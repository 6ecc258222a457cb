/*
 * Lets a style for TimelineAutoHeightGroupPanel set the panel's appointment container panel
 * styles, its view and its visual data through typed properties. Each property comes as a pair
 * keyed by the same TimelineAutoHeightGroupPanel dependency property. The value form reads with
 * GetValue<T> and writes with SetValue. The _Source form reads with GetSource_ and writes a
 * MarkupExtension with SetSource.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using System;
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
	/// Derives from ControlStyle rather than from GroupPanelBaseStyle, the base used by the month
	/// panel style. It therefore inherits only ControlStyle's members alongside the four pairs
	/// defined here.
	/// </summary>
	public class TimelineAutoHeightGroupPanelStyle : ControlStyle {
		/// <summary>
		/// Names TimelineAutoHeightGroupPanel as the target, which matches the owner type passed to
		/// every GetValue call below.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TimelineAutoHeightGroupPanel); }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "AppointmentsContainerPanelStyle")]
		public Style AppointmentsContainerPanelStyle { get { return GetValue<Style>(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "AppointmentsContainerPanelStyle")]
		public MarkupExtension AppointmentsContainerPanelStyle_Source { get { return GetSource_(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty); } set { SetSource(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "DragAppointmentsContainerPanelStyle")]
		public Style DragAppointmentsContainerPanelStyle { get { return GetValue<Style>(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "DragAppointmentsContainerPanelStyle")]
		public MarkupExtension DragAppointmentsContainerPanelStyle_Source { get { return GetSource_(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty); } set { SetSource(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty, value); } }
		/// <summary>
		/// View is typed as ViewBase, so any ViewBase instance can be assigned. The
		/// MonthViewControlBase style types its View more narrowly.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "View")]
		public ViewBase View { get { return GetValue<ViewBase>(TimelineAutoHeightGroupPanel.ViewProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.ViewProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "View")]
		public MarkupExtension View_Source { get { return GetSource_(TimelineAutoHeightGroupPanel.ViewProperty); } set { SetSource(TimelineAutoHeightGroupPanel.ViewProperty, value); } }
		/// <summary>
		/// VisualData accepts only a TimelineViewVisualData. Its _Source twin lets markup supply
		/// the value through an extension instead of a direct instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "VisualData")]
		public TimelineViewVisualData VisualData { get { return GetValue<TimelineViewVisualData>(TimelineAutoHeightGroupPanel.VisualDataProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.VisualDataProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "VisualData")]
		public MarkupExtension VisualData_Source { get { return GetSource_(TimelineAutoHeightGroupPanel.VisualDataProperty); } set { SetSource(TimelineAutoHeightGroupPanel.VisualDataProperty, value); } }
	}
}
