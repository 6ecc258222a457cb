/*
 * Exposes the settable properties of DayViewControlBase as typed members, so styles and triggers
 * are written against checked names and value types. Every getter calls GetValue with the property
 * key and typeof(DayViewControlBase), and every setter calls SetValue with the same key, so the
 * base classes hold the values. The style class pairs each value member with a _Source member that
 * stores a MarkupExtension under the same key. The trigger extension repeats the value members and
 * adds CellWidth and ViewportHeight.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class DayViewControlBaseStyle : ViewControlBaseStyle {
		/// <summary>
		/// Derived styles override this again with narrower types. The inherited accessors still
		/// pass typeof(DayViewControlBase) as the owner type.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DayViewControlBase); }
		#region Properties
		/// <summary>
		/// The attribute ties this member to DayViewControlBase and a property name. The matching
		/// _Source member carries the identical attribute, so both describe one underlying
		/// property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAppointmentsContainerStyle")]
		public System.Windows.Style AllDayAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AllDayAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayAppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// Holds a MarkupExtension under the same key as the Style-typed member, for values given
		/// in markup such as a binding or resource reference rather than a literal Style. Unlike
		/// GetValue, GetSource_ takes no owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAppointmentsContainerStyle")]
		public System.Windows.Markup.MarkupExtension AllDayAppointmentsContainerStyle_Source { get { return GetSource_(DayViewControlBase.AllDayAppointmentsContainerStyleProperty); } set { SetSource(DayViewControlBase.AllDayAppointmentsContainerStyleProperty, value); } }

		/// <summary>
		/// This member is typed DataTemplate, unlike the container style members, so values
		/// assigned here must be templates. This member and AllDayAreaSeparatorTemplate_Source
		/// write the same key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAreaSeparatorTemplate")]
		public System.Windows.DataTemplate AllDayAreaSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.AllDayAreaSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayAreaSeparatorTemplateProperty, value); } }
		/// <summary>
		/// Both this accessor and AllDayAreaSeparatorTemplate address
		/// AllDayAreaSeparatorTemplateProperty. Renaming or retyping one means changing the other
		/// and the trigger extension's member too.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAreaSeparatorTemplate")]
		public System.Windows.Markup.MarkupExtension AllDayAreaSeparatorTemplate_Source { get { return GetSource_(DayViewControlBase.AllDayAreaSeparatorTemplateProperty); } set { SetSource(DayViewControlBase.AllDayAreaSeparatorTemplateProperty, value); } }

		/// <summary>
		/// This member has its own property key, separate from AllDayAppointmentsContainerStyle. If
		/// a copied accessor line keeps the wrong key, two members write the same property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayDragAppointmentsContainerStyle")]
		public System.Windows.Style AllDayDragAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// Markup-extension form of AllDayDragAppointmentsContainerStyle, read with GetSource_ and
		/// written with SetSource on the same key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayDragAppointmentsContainerStyle")]
		public System.Windows.Markup.MarkupExtension AllDayDragAppointmentsContainerStyle_Source { get { return GetSource_(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty); } set { SetSource(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty, value); } }

		/// <summary>
		/// The value is read as a Style through GetValue&lt;Style&gt;. If DayViewControlBase
		/// changes this property's type, the generic argument here and in the trigger extension
		/// must follow.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AppointmentsContainerStyle")]
		public System.Windows.Style AppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// Markup-extension counterpart of AppointmentsContainerStyle, on the same
		/// AppointmentsContainerStyleProperty key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AppointmentsContainerStyle")]
		public System.Windows.Markup.MarkupExtension AppointmentsContainerStyle_Source { get { return GetSource_(DayViewControlBase.AppointmentsContainerStyleProperty); } set { SetSource(DayViewControlBase.AppointmentsContainerStyleProperty, value); } }

		/// <summary>
		/// This is one of four DataTemplate members, next to five Style members and the View and
		/// VisualData members.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DateHeaderSeparatorTemplate")]
		public System.Windows.DataTemplate DateHeaderSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.DateHeaderSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DateHeaderSeparatorTemplateProperty, value); } }
		/// <summary>
		/// Writes a markup extension for DateHeaderSeparatorTemplateProperty through SetSource, not
		/// a DataTemplate through SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DateHeaderSeparatorTemplate")]
		public System.Windows.Markup.MarkupExtension DateHeaderSeparatorTemplate_Source { get { return GetSource_(DayViewControlBase.DateHeaderSeparatorTemplateProperty); } set { SetSource(DayViewControlBase.DateHeaderSeparatorTemplateProperty, value); } }

		/// <summary>
		/// DataTemplate value for DayGroupSeparatorTemplateProperty, with the same owner type
		/// argument as every other getter here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DayGroupSeparatorTemplate")]
		public System.Windows.DataTemplate DayGroupSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.DayGroupSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DayGroupSeparatorTemplateProperty, value); } }
		/// <summary>
		/// Markup-extension form of DayGroupSeparatorTemplate on the same key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DayGroupSeparatorTemplate")]
		public System.Windows.Markup.MarkupExtension DayGroupSeparatorTemplate_Source { get { return GetSource_(DayViewControlBase.DayGroupSeparatorTemplateProperty); } set { SetSource(DayViewControlBase.DayGroupSeparatorTemplateProperty, value); } }

		/// <summary>
		/// This member has a different key from AllDayDragAppointmentsContainerStyle; each drag
		/// container style has its own property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DragAppointmentsContainerStyle")]
		public System.Windows.Style DragAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.DragAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DragAppointmentsContainerStyleProperty, value); } }
		/// <summary>
		/// Source counterpart of DragAppointmentsContainerStyle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DragAppointmentsContainerStyle")]
		public System.Windows.Markup.MarkupExtension DragAppointmentsContainerStyle_Source { get { return GetSource_(DayViewControlBase.DragAppointmentsContainerStyleProperty); } set { SetSource(DayViewControlBase.DragAppointmentsContainerStyleProperty, value); } }

		/// <summary>
		/// This is the last of the four DataTemplate members, read through
		/// GetValue&lt;DataTemplate&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "ResourceHeaderSeparatorTemplate")]
		public System.Windows.DataTemplate ResourceHeaderSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); } }
		/// <summary>
		/// Markup-extension form of ResourceHeaderSeparatorTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "ResourceHeaderSeparatorTemplate")]
		public System.Windows.Markup.MarkupExtension ResourceHeaderSeparatorTemplate_Source { get { return GetSource_(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty); } set { SetSource(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); } }

		/// <summary>
		/// Style for TimeMarkerStyleProperty, read and written like the container styles above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "TimeMarkerStyle")]
		public System.Windows.Style TimeMarkerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.TimeMarkerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.TimeMarkerStyleProperty, value); } }
		/// <summary>
		/// Source counterpart of TimeMarkerStyle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "TimeMarkerStyle")]
		public System.Windows.Markup.MarkupExtension TimeMarkerStyle_Source { get { return GetSource_(DayViewControlBase.TimeMarkerStyleProperty); } set { SetSource(DayViewControlBase.TimeMarkerStyleProperty, value); } }

		/// <summary>
		/// Narrows View to DayViewBase, while the group panel style's View is typed ViewBase. The
		/// narrower type comes from GetValue&lt;DayViewBase&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "View")]
		public DevExpress.Xpf.Scheduling.DayViewBase View { get { return GetValue<DevExpress.Xpf.Scheduling.DayViewBase>(DayViewControlBase.ViewProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.ViewProperty, value); } }
		/// <summary>
		/// Lets View be supplied as a markup extension instead of a direct DayViewBase reference.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "View")]
		public System.Windows.Markup.MarkupExtension View_Source { get { return GetSource_(DayViewControlBase.ViewProperty); } set { SetSource(DayViewControlBase.ViewProperty, value); } }

		/// <summary>
		/// Typed as DayViewVisualDataBase, and read and written through VisualDataProperty like
		/// every other member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "VisualData")]
		public DevExpress.Xpf.Scheduling.VisualData.DayViewVisualDataBase VisualData { get { return GetValue<DevExpress.Xpf.Scheduling.VisualData.DayViewVisualDataBase>(DayViewControlBase.VisualDataProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.VisualDataProperty, value); } }
		/// <summary>
		/// This is the last _Source member; the trigger extension below has none.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "VisualData")]
		public System.Windows.Markup.MarkupExtension VisualData_Source { get { return GetSource_(DayViewControlBase.VisualDataProperty); } set { SetSource(DayViewControlBase.VisualDataProperty, value); } }

		#endregion //Properties
	}
	/// <summary>
	/// Mirrors DayViewControlBaseStyle for triggers. It repeats the eleven value members with the
	/// same keys, attributes and owner type, has no _Source members, and adds CellWidth and
	/// ViewportHeight.
	/// </summary>
	public class DayViewControlBaseTriggerExtension : ViewControlBaseTriggerExtension {
		#region Properties
		/// <summary>
		/// This uses the same key and owner type as the style member of this name, so a trigger and
		/// a style setter both address one property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAppointmentsContainerStyle")]
		public System.Windows.Style AllDayAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AllDayAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayAppointmentsContainerStyleProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayAreaSeparatorTemplate")]
		public System.Windows.DataTemplate AllDayAreaSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.AllDayAreaSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayAreaSeparatorTemplateProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AllDayDragAppointmentsContainerStyle")]
		public System.Windows.Style AllDayDragAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AllDayDragAppointmentsContainerStyleProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "AppointmentsContainerStyle")]
		public System.Windows.Style AppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.AppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.AppointmentsContainerStyleProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DateHeaderSeparatorTemplate")]
		public System.Windows.DataTemplate DateHeaderSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.DateHeaderSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DateHeaderSeparatorTemplateProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DayGroupSeparatorTemplate")]
		public System.Windows.DataTemplate DayGroupSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.DayGroupSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DayGroupSeparatorTemplateProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "DragAppointmentsContainerStyle")]
		public System.Windows.Style DragAppointmentsContainerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.DragAppointmentsContainerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.DragAppointmentsContainerStyleProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "ResourceHeaderSeparatorTemplate")]
		public System.Windows.DataTemplate ResourceHeaderSeparatorTemplate { get { return GetValue<System.Windows.DataTemplate>(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "TimeMarkerStyle")]
		public System.Windows.Style TimeMarkerStyle { get { return GetValue<System.Windows.Style>(DayViewControlBase.TimeMarkerStyleProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.TimeMarkerStyleProperty, value); } }

		/// <summary>
		/// Typed DayViewBase as in the style class, so View triggers and style setters use one
		/// value type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "View")]
		public DevExpress.Xpf.Scheduling.DayViewBase View { get { return GetValue<DevExpress.Xpf.Scheduling.DayViewBase>(DayViewControlBase.ViewProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.ViewProperty, value); } }

		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "VisualData")]
		public DevExpress.Xpf.Scheduling.VisualData.DayViewVisualDataBase VisualData { get { return GetValue<DevExpress.Xpf.Scheduling.VisualData.DayViewVisualDataBase>(DayViewControlBase.VisualDataProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.VisualDataProperty, value); } }

		/// <summary>
		/// Only the trigger extension has this member; DayViewControlBaseStyle has no typed setter
		/// for CellWidth. It is a double, read through GetValue&lt;double&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "CellWidth")]
		public double CellWidth { get { return GetValue<double>(DayViewControlBase.CellWidthProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.CellWidthProperty, value); } }

		/// <summary>
		/// Also only in the trigger extension, typed double, and read through
		/// ViewportHeightProperty with DayViewControlBase as the owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DayViewControlBase), "ViewportHeight")]
		public double ViewportHeight { get { return GetValue<double>(DayViewControlBase.ViewportHeightProperty, typeof(DayViewControlBase)); } set { SetValue(DayViewControlBase.ViewportHeightProperty, value); } }

		#endregion //Properties
	}
}
