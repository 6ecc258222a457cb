/*
 * Trigger counterpart of TimelineAutoHeightGroupPanelStyle. It offers the same four typed
 * TimelineAutoHeightGroupPanel properties, each forwarding to GetValue<T> and SetValue with the
 * panel's dependency-property key, and has no MarkupExtension forms.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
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
	/// Derives from ControlTriggerExtension, matching the style class's ControlStyle base rather
	/// than the group-panel trigger base.
	/// </summary>
	public class TimelineAutoHeightGroupPanelTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "AppointmentsContainerPanelStyle")]
		public Style AppointmentsContainerPanelStyle { get { return GetValue<Style>(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.AppointmentsContainerPanelStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "DragAppointmentsContainerPanelStyle")]
		public Style DragAppointmentsContainerPanelStyle { get { return GetValue<Style>(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.DragAppointmentsContainerPanelStyleProperty, value); } }
		/// <summary>
		/// View and VisualData keep the same declared types as in the style class, ViewBase and
		/// TimelineViewVisualData, so a value accepted there fits here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "View")]
		public ViewBase View { get { return GetValue<ViewBase>(TimelineAutoHeightGroupPanel.ViewProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.ViewProperty, value); } }
		[DXTypedStyleDescription(typeof(TimelineAutoHeightGroupPanel), "VisualData")]
		public TimelineViewVisualData VisualData { get { return GetValue<TimelineViewVisualData>(TimelineAutoHeightGroupPanel.VisualDataProperty, typeof(TimelineAutoHeightGroupPanel)); } set { SetValue(TimelineAutoHeightGroupPanel.VisualDataProperty, value); } }
	}
}
