/*
 * Gives styles for MonthViewControlBase typed access to its container styles, separator templates,
 * view and visual data. Every member forwards to base helpers keyed by a MonthViewControlBase
 * dependency property. Value forms go through GetValue<T> and SetValue, and _Source forms go
 * through GetSource_ and SetSource with a MarkupExtension for the same key. Its container style
 * names match those in MonthGroupPanelStyle, but the keys here are MonthViewControlBase fields, so
 * the two classes address different properties.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Media.Animation;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Scheduling;
	using DevExpress.Xpf.Scheduling.VisualData;
	using DevExpress.Xpf.Scheduling.Visual;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Extends ViewControlBaseStyle and adds only properties registered on MonthViewControlBase.
	/// Each appears twice: once typed and once as a MarkupExtension.
	/// </summary>
	public class MonthViewControlBaseStyle : ViewControlBaseStyle {
		/// <summary>
		/// Returns MonthViewControlBase, the same type that is passed as owner to every GetValue
		/// call in this class.
		/// </summary>
		protected override Type GetTargetType() { return typeof(MonthViewControlBase); }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "AppointmentsContainerStyle")]
		public Style AppointmentsContainerStyle { get { return GetValue<Style>(MonthViewControlBase.AppointmentsContainerStyleProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.AppointmentsContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "AppointmentsContainerStyle")]
		public MarkupExtension AppointmentsContainerStyle_Source { get { return GetSource_(MonthViewControlBase.AppointmentsContainerStyleProperty); } set { SetSource(MonthViewControlBase.AppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// DateHeaderSeparatorTemplate, MonthGroupSeparatorTemplate and
		/// ResourceHeaderSeparatorTemplate are three separate DataTemplate keys. Setting one
		/// through this class leaves the other two as they were.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "DateHeaderSeparatorTemplate")]
		public DataTemplate DateHeaderSeparatorTemplate { get { return GetValue<DataTemplate>(MonthViewControlBase.DateHeaderSeparatorTemplateProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.DateHeaderSeparatorTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "DateHeaderSeparatorTemplate")]
		public MarkupExtension DateHeaderSeparatorTemplate_Source { get { return GetSource_(MonthViewControlBase.DateHeaderSeparatorTemplateProperty); } set { SetSource(MonthViewControlBase.DateHeaderSeparatorTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "DragAppointmentsContainerStyle")]
		public Style DragAppointmentsContainerStyle { get { return GetValue<Style>(MonthViewControlBase.DragAppointmentsContainerStyleProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.DragAppointmentsContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "DragAppointmentsContainerStyle")]
		public MarkupExtension DragAppointmentsContainerStyle_Source { get { return GetSource_(MonthViewControlBase.DragAppointmentsContainerStyleProperty); } set { SetSource(MonthViewControlBase.DragAppointmentsContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "MonthGroupSeparatorTemplate")]
		public DataTemplate MonthGroupSeparatorTemplate { get { return GetValue<DataTemplate>(MonthViewControlBase.MonthGroupSeparatorTemplateProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.MonthGroupSeparatorTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "MonthGroupSeparatorTemplate")]
		public MarkupExtension MonthGroupSeparatorTemplate_Source { get { return GetSource_(MonthViewControlBase.MonthGroupSeparatorTemplateProperty); } set { SetSource(MonthViewControlBase.MonthGroupSeparatorTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "ResourceHeaderSeparatorTemplate")]
		public DataTemplate ResourceHeaderSeparatorTemplate { get { return GetValue<DataTemplate>(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "ResourceHeaderSeparatorTemplate")]
		public MarkupExtension ResourceHeaderSeparatorTemplate_Source { get { return GetSource_(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty); } set { SetSource(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); } }
		/// <summary>
		/// View is typed MonthView, so from C# only a MonthView or a subclass can be assigned to
		/// the value form. The getter reads it back with GetValue&lt;MonthView&gt;.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "View")]
		public MonthView View { get { return GetValue<MonthView>(MonthViewControlBase.ViewProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.ViewProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "View")]
		public MarkupExtension View_Source { get { return GetSource_(MonthViewControlBase.ViewProperty); } set { SetSource(MonthViewControlBase.ViewProperty, value); } }
		/// <summary>
		/// VisualData is a MonthViewVisualData. View_Source and VisualData_Source let both values
		/// be supplied by markup extensions, such as bindings, instead of fixed instances.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "VisualData")]
		public MonthViewVisualData VisualData { get { return GetValue<MonthViewVisualData>(MonthViewControlBase.VisualDataProperty, typeof(MonthViewControlBase)); } set { SetValue(MonthViewControlBase.VisualDataProperty, value); } }
		[DXTypedStyleDescription(typeof(MonthViewControlBase), "VisualData")]
		public MarkupExtension VisualData_Source { get { return GetSource_(MonthViewControlBase.VisualDataProperty); } set { SetSource(MonthViewControlBase.VisualDataProperty, value); } }
	}
}
