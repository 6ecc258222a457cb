/*
 * Gives XAML typed setters for the scheduler's appointment controls. AppointmentControlStyle has
 * one pair per AppointmentControl dependency property: a plain-value property and a _Source
 * property that takes a MarkupExtension. AppointmentControlTriggerExtension offers only the plain
 * values, plus three more. Getters read through GetValue with the property key and the owner type,
 * and setters write through SetValue or SetSource; no fields are declared here. The remaining
 * classes form two parallel trees, one of styles and one of trigger extensions. The styles
 * override only GetTargetType, so each one inherits every setter and aims it at its own control.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	/// <summary>
	/// Builds on ChromeStyle. AppointmentControl is written here without its namespace, and C#
	/// resolves it through the enclosing DevExpress.Xpf.Scheduling.Visual namespace.
	/// </summary>
	public class AppointmentControlStyle : DevExpress.Xpf.Core.Native.TypedStyles.ChromeStyle {
		/// <summary>
		/// Every style further down overrides this method and nothing else. For example,
		/// DayAppointmentDragControlStyle returns DayAppointmentDragControl but still offers
		/// Background, Padding and every other pair declared in this class.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(AppointmentControl);
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Background")]
		public System.Windows.Media.Brush Background {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.BackgroundProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Background")]
		public System.Windows.Markup.MarkupExtension Background_Source {
			get { return GetSource_(AppointmentControl.BackgroundProperty); }
			set { SetSource(AppointmentControl.BackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderBrush")]
		public System.Windows.Media.Brush BorderBrush {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.BorderBrushProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderBrush")]
		public System.Windows.Markup.MarkupExtension BorderBrush_Source {
			get { return GetSource_(AppointmentControl.BorderBrushProperty); }
			set { SetSource(AppointmentControl.BorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderThickness")]
		public System.Windows.Thickness BorderThickness {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.BorderThicknessProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderThickness")]
		public System.Windows.Markup.MarkupExtension BorderThickness_Source {
			get { return GetSource_(AppointmentControl.BorderThicknessProperty); }
			set { SetSource(AppointmentControl.BorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "EditTemplate")]
		public System.Windows.DataTemplate EditTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(AppointmentControl.EditTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.EditTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "EditTemplate")]
		public System.Windows.Markup.MarkupExtension EditTemplate_Source {
			get { return GetSource_(AppointmentControl.EditTemplateProperty); }
			set { SetSource(AppointmentControl.EditTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "HorizontalContentAlignment")]
		public System.Windows.HorizontalAlignment HorizontalContentAlignment {
			get { return this.GetValue<System.Windows.HorizontalAlignment>(AppointmentControl.HorizontalContentAlignmentProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.HorizontalContentAlignmentProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "HorizontalContentAlignment")]
		public System.Windows.Markup.MarkupExtension HorizontalContentAlignment_Source {
			get { return GetSource_(AppointmentControl.HorizontalContentAlignmentProperty); }
			set { SetSource(AppointmentControl.HorizontalContentAlignmentProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ImageBoxTemplate")]
		public System.Windows.DataTemplate ImageBoxTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(AppointmentControl.ImageBoxTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ImageBoxTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ImageBoxTemplate")]
		public System.Windows.Markup.MarkupExtension ImageBoxTemplate_Source {
			get { return GetSource_(AppointmentControl.ImageBoxTemplateProperty); }
			set { SetSource(AppointmentControl.ImageBoxTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "IntervalStringFormat")]
		public string IntervalStringFormat {
			get { return this.GetValue<string>(AppointmentControl.IntervalStringFormatProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.IntervalStringFormatProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "IntervalStringFormat")]
		public System.Windows.Markup.MarkupExtension IntervalStringFormat_Source {
			get { return GetSource_(AppointmentControl.IntervalStringFormatProperty); }
			set { SetSource(AppointmentControl.IntervalStringFormatProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Padding")]
		public System.Windows.Thickness Padding {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.PaddingProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.PaddingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Padding")]
		public System.Windows.Markup.MarkupExtension Padding_Source {
			get { return GetSource_(AppointmentControl.PaddingProperty); }
			set { SetSource(AppointmentControl.PaddingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderBrush")]
		public System.Windows.Media.Brush SelectionBorderBrush {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.SelectionBorderBrushProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.SelectionBorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderBrush")]
		public System.Windows.Markup.MarkupExtension SelectionBorderBrush_Source {
			get { return GetSource_(AppointmentControl.SelectionBorderBrushProperty); }
			set { SetSource(AppointmentControl.SelectionBorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderThickness")]
		public System.Windows.Thickness SelectionBorderThickness {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.SelectionBorderThicknessProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.SelectionBorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderThickness")]
		public System.Windows.Markup.MarkupExtension SelectionBorderThickness_Source {
			get { return GetSource_(AppointmentControl.SelectionBorderThicknessProperty); }
			set { SetSource(AppointmentControl.SelectionBorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowDescription")]
		public bool ShowDescription {
			get { return this.GetValue<bool>(AppointmentControl.ShowDescriptionProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowDescriptionProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowDescription")]
		public System.Windows.Markup.MarkupExtension ShowDescription_Source {
			get { return GetSource_(AppointmentControl.ShowDescriptionProperty); }
			set { SetSource(AppointmentControl.ShowDescriptionProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowInterval")]
		public bool ShowInterval {
			get { return this.GetValue<bool>(AppointmentControl.ShowIntervalProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowIntervalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowInterval")]
		public System.Windows.Markup.MarkupExtension ShowInterval_Source {
			get { return GetSource_(AppointmentControl.ShowIntervalProperty); }
			set { SetSource(AppointmentControl.ShowIntervalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowLocation")]
		public bool ShowLocation {
			get { return this.GetValue<bool>(AppointmentControl.ShowLocationProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowLocationProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowLocation")]
		public System.Windows.Markup.MarkupExtension ShowLocation_Source {
			get { return GetSource_(AppointmentControl.ShowLocationProperty); }
			set { SetSource(AppointmentControl.ShowLocationProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowRecurrenceImage")]
		public bool ShowRecurrenceImage {
			get { return this.GetValue<bool>(AppointmentControl.ShowRecurrenceImageProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowRecurrenceImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowRecurrenceImage")]
		public System.Windows.Markup.MarkupExtension ShowRecurrenceImage_Source {
			get { return GetSource_(AppointmentControl.ShowRecurrenceImageProperty); }
			set { SetSource(AppointmentControl.ShowRecurrenceImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowReminderImage")]
		public bool ShowReminderImage {
			get { return this.GetValue<bool>(AppointmentControl.ShowReminderImageProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowReminderImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowReminderImage")]
		public System.Windows.Markup.MarkupExtension ShowReminderImage_Source {
			get { return GetSource_(AppointmentControl.ShowReminderImageProperty); }
			set { SetSource(AppointmentControl.ShowReminderImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowStatus")]
		public bool ShowStatus {
			get { return this.GetValue<bool>(AppointmentControl.ShowStatusProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowStatusProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowStatus")]
		public System.Windows.Markup.MarkupExtension ShowStatus_Source {
			get { return GetSource_(AppointmentControl.ShowStatusProperty); }
			set { SetSource(AppointmentControl.ShowStatusProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "StaticRenderTemplate")]
		public DevExpress.Xpf.Core.Native.RenderTemplate StaticRenderTemplate {
			get { return this.GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(AppointmentControl.StaticRenderTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.StaticRenderTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "StaticRenderTemplate")]
		public System.Windows.Markup.MarkupExtension StaticRenderTemplate_Source {
			get { return GetSource_(AppointmentControl.StaticRenderTemplateProperty); }
			set { SetSource(AppointmentControl.StaticRenderTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "VerticalContentAlignment")]
		public System.Windows.VerticalAlignment VerticalContentAlignment {
			get { return this.GetValue<System.Windows.VerticalAlignment>(AppointmentControl.VerticalContentAlignmentProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.VerticalContentAlignmentProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "VerticalContentAlignment")]
		public System.Windows.Markup.MarkupExtension VerticalContentAlignment_Source {
			get { return GetSource_(AppointmentControl.VerticalContentAlignmentProperty); }
			set { SetSource(AppointmentControl.VerticalContentAlignmentProperty, value); }
		}
	}
	/// <summary>
	/// Trigger-side counterpart built on ChromeTriggerExtension. It has the style's eighteen
	/// plain-value properties, reading and writing them the same way, and adds ActualBackground,
	/// DragDropEffects and IsSelected.
	/// </summary>
	public class AppointmentControlTriggerExtension : DevExpress.Xpf.Core.Native.TypedStyles.ChromeTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Background")]
		public System.Windows.Media.Brush Background {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.BackgroundProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderBrush")]
		public System.Windows.Media.Brush BorderBrush {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.BorderBrushProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "BorderThickness")]
		public System.Windows.Thickness BorderThickness {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.BorderThicknessProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.BorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "EditTemplate")]
		public System.Windows.DataTemplate EditTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(AppointmentControl.EditTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.EditTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "HorizontalContentAlignment")]
		public System.Windows.HorizontalAlignment HorizontalContentAlignment {
			get { return this.GetValue<System.Windows.HorizontalAlignment>(AppointmentControl.HorizontalContentAlignmentProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.HorizontalContentAlignmentProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ImageBoxTemplate")]
		public System.Windows.DataTemplate ImageBoxTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(AppointmentControl.ImageBoxTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ImageBoxTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "IntervalStringFormat")]
		public string IntervalStringFormat {
			get { return this.GetValue<string>(AppointmentControl.IntervalStringFormatProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.IntervalStringFormatProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "Padding")]
		public System.Windows.Thickness Padding {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.PaddingProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.PaddingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderBrush")]
		public System.Windows.Media.Brush SelectionBorderBrush {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.SelectionBorderBrushProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.SelectionBorderBrushProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "SelectionBorderThickness")]
		public System.Windows.Thickness SelectionBorderThickness {
			get { return this.GetValue<System.Windows.Thickness>(AppointmentControl.SelectionBorderThicknessProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.SelectionBorderThicknessProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowDescription")]
		public bool ShowDescription {
			get { return this.GetValue<bool>(AppointmentControl.ShowDescriptionProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowDescriptionProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowInterval")]
		public bool ShowInterval {
			get { return this.GetValue<bool>(AppointmentControl.ShowIntervalProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowIntervalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowLocation")]
		public bool ShowLocation {
			get { return this.GetValue<bool>(AppointmentControl.ShowLocationProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowLocationProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowRecurrenceImage")]
		public bool ShowRecurrenceImage {
			get { return this.GetValue<bool>(AppointmentControl.ShowRecurrenceImageProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowRecurrenceImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowReminderImage")]
		public bool ShowReminderImage {
			get { return this.GetValue<bool>(AppointmentControl.ShowReminderImageProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowReminderImageProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ShowStatus")]
		public bool ShowStatus {
			get { return this.GetValue<bool>(AppointmentControl.ShowStatusProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ShowStatusProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "StaticRenderTemplate")]
		public DevExpress.Xpf.Core.Native.RenderTemplate StaticRenderTemplate {
			get { return this.GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(AppointmentControl.StaticRenderTemplateProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.StaticRenderTemplateProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "VerticalContentAlignment")]
		public System.Windows.VerticalAlignment VerticalContentAlignment {
			get { return this.GetValue<System.Windows.VerticalAlignment>(AppointmentControl.VerticalContentAlignmentProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.VerticalContentAlignmentProperty, value); }
		}
		/// <summary>
		/// Only the trigger extension exposes ActualBackground. It is a separate key from
		/// BackgroundProperty, so setting one does not write the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "ActualBackground")]
		public System.Windows.Media.Brush ActualBackground {
			get { return this.GetValue<System.Windows.Media.Brush>(AppointmentControl.ActualBackgroundProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.ActualBackgroundProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "DragDropEffects")]
		public System.Windows.DragDropEffects DragDropEffects {
			get { return this.GetValue<System.Windows.DragDropEffects>(AppointmentControl.DragDropEffectsProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.DragDropEffectsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl), "IsSelected")]
		public bool IsSelected {
			get { return this.GetValue<bool>(AppointmentControl.IsSelectedProperty, typeof(DevExpress.Xpf.Scheduling.Visual.AppointmentControl)); }
			set { SetValue(AppointmentControl.IsSelectedProperty, value); }
		}
	}
	/// <summary>
	/// Root of the horizontal branch. It keeps every AppointmentControlStyle setter and only
	/// retargets them at AppointmentHorizontalControl; the AllDay, Month and Timeline styles derive
	/// from it.
	/// </summary>
	public class AppointmentHorizontalControlStyle : AppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(AppointmentHorizontalControl);
		}
	}
	/// <summary>
	/// Declares nothing and inherits every member of AppointmentControlTriggerExtension. This keeps
	/// the trigger tree parallel to the style tree.
	/// </summary>
	public class AppointmentHorizontalControlTriggerExtension : AppointmentControlTriggerExtension {
	}
	/// <summary>
	/// Root of the vertical branch; DayAppointmentControlStyle is the only style here that derives
	/// from it.
	/// </summary>
	public class AppointmentVerticalControlStyle : AppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(AppointmentVerticalControl);
		}
	}
	/// <summary>
	/// An empty trigger extension that matches the vertical style branch.
	/// </summary>
	public class AppointmentVerticalControlTriggerExtension : AppointmentControlTriggerExtension {
	}
	/// <summary>
	/// Its chain runs DayAppointmentControlStyle, then AppointmentVerticalControlStyle, then
	/// AppointmentControlStyle; only the target type changes along the way.
	/// </summary>
	public class DayAppointmentControlStyle : AppointmentVerticalControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(DayAppointmentControl);
		}
	}
	/// <summary>
	/// Inherits the vertical trigger extension's members and adds none.
	/// </summary>
	public class DayAppointmentControlTriggerExtension : AppointmentVerticalControlTriggerExtension {
	}
	/// <summary>
	/// All-day style under the horizontal branch, retargeted at AllDayAppointmentControl.
	/// </summary>
	public class AllDayAppointmentControlStyle : AppointmentHorizontalControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(AllDayAppointmentControl);
		}
	}
	/// <summary>
	/// An empty trigger extension that matches the all-day style.
	/// </summary>
	public class AllDayAppointmentControlTriggerExtension : AppointmentHorizontalControlTriggerExtension {
	}
	/// <summary>
	/// Month style under the horizontal branch, retargeted at MonthAppointmentControl.
	/// </summary>
	public class MonthAppointmentControlStyle : AppointmentHorizontalControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(MonthAppointmentControl);
		}
	}
	/// <summary>
	/// An empty trigger extension that matches the month style.
	/// </summary>
	public class MonthAppointmentControlTriggerExtension : AppointmentHorizontalControlTriggerExtension {
	}
	/// <summary>
	/// Timeline style under the horizontal branch, retargeted at TimelineAppointmentControl.
	/// </summary>
	public class TimelineAppointmentControlStyle : AppointmentHorizontalControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(TimelineAppointmentControl);
		}
	}
	/// <summary>
	/// An empty trigger extension that matches the timeline style.
	/// </summary>
	public class TimelineAppointmentControlTriggerExtension : AppointmentHorizontalControlTriggerExtension {
	}
	/// <summary>
	/// The drag variants derive from their matching non-drag style rather than from
	/// AppointmentControlStyle. A member added to DayAppointmentControlStyle would therefore be
	/// inherited here too.
	/// </summary>
	public class DayAppointmentDragControlStyle : DayAppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(DayAppointmentDragControl);
		}
	}
	/// <summary>
	/// Extends the day trigger extension and declares nothing new.
	/// </summary>
	public class DayAppointmentDragControlTriggerExtension : DayAppointmentControlTriggerExtension {
	}
	/// <summary>
	/// Drag variant of the all-day style, retargeted at AllDayAppointmentDragControl.
	/// </summary>
	public class AllDayAppointmentDragControlStyle : AllDayAppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(AllDayAppointmentDragControl);
		}
	}
	/// <summary>
	/// Extends the all-day trigger extension and declares nothing new.
	/// </summary>
	public class AllDayAppointmentDragControlTriggerExtension : AllDayAppointmentControlTriggerExtension {
	}
	/// <summary>
	/// Drag variant of the month style, retargeted at MonthAppointmentDragControl.
	/// </summary>
	public class MonthAppointmentDragControlStyle : MonthAppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(MonthAppointmentDragControl);
		}
	}
	/// <summary>
	/// Extends the month trigger extension and declares nothing new.
	/// </summary>
	public class MonthAppointmentDragControlTriggerExtension : MonthAppointmentControlTriggerExtension {
	}
	/// <summary>
	/// Drag variant of the timeline style. Its chain runs through TimelineAppointmentControlStyle
	/// and AppointmentHorizontalControlStyle to AppointmentControlStyle.
	/// </summary>
	public class TimelineAppointmentDragControlStyle : TimelineAppointmentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(TimelineAppointmentDragControl);
		}
	}
	/// <summary>
	/// The last empty trigger extension; it inherits the timeline one's members unchanged.
	/// </summary>
	public class TimelineAppointmentDragControlTriggerExtension : TimelineAppointmentControlTriggerExtension {
	}
}
