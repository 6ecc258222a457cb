/*
 * Exposes dependency properties of AgendaView, DateHeader and ResourceControl as typed CLR
 * properties. Each control gets two wrappers: a trigger extension derived from
 * SchedulerFrameworkComponentTriggerExtension and a style derived from
 * SchedulerFrameworkComponentStyle. Every typed getter hands the dependency property key and its
 * owner type to the inherited GetValue<T>, and every setter hands the key and value to SetValue,
 * so the base classes hold all stored state. The style classes name their control by overriding
 * GetTargetType. The DateHeader and ResourceControl styles also pair each typed property with a
 * MarkupExtension-typed _Source twin that uses GetSource_ and SetSource on the same key.
 */
using System.Windows.Markup;
using System.Windows.Media.Animation;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Media;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
	#region AgendaViewTriggerExtension
	/// <summary>
	/// Trigger-side wrapper for AgendaView. Unlike the style classes, it overrides no target type
	/// and has no _Source twin, so its member only forwards a concrete value.
	/// </summary>
	public class AgendaViewTriggerExtension : SchedulerFrameworkComponentTriggerExtension {
		/// <summary>
		/// The attribute's owner type and name string match the wrapped
		/// AgendaView.AppointmentDisplayOptionsProperty. The partial name XtraScheduler.Drawing is
		/// resolved by C# lookup through the enclosing DevExpress namespace.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(AgendaView), "AppointmentDisplayOptions")
		]
		public XtraScheduler.Drawing.AgendaAppointmentDisplayOptions AppointmentDisplayOptions {
			// The value comes back already typed as AgendaAppointmentDisplayOptions, so callers
			// need no cast.
			get { return GetValue<XtraScheduler.Drawing.AgendaAppointmentDisplayOptions>(AgendaView.AppointmentDisplayOptionsProperty, typeof(AgendaView)); }
			set { SetValue(AgendaView.AppointmentDisplayOptionsProperty, value); }
		}
	}
	#endregion
	#region AgendaViewStyle
	/// <summary>
	/// Style for AgendaView. It exposes only the typed property, with no _Source twin, so in this
	/// class the setting can be given only as a direct value.
	/// </summary>
	public class AgendaViewStyle : SchedulerFrameworkComponentStyle {
		protected override System.Type GetTargetType() {
			// Keep this equal to the owner type used in this class's getters and attributes, as
			// every style class in these files does.
			return typeof(AgendaView);
		}
		[
		DXTypedStyleDescription(typeof(AgendaView), "AppointmentDisplayOptions")
		]
		public XtraScheduler.Drawing.AgendaAppointmentDisplayOptions AppointmentDisplayOptions {
			get { return GetValue<XtraScheduler.Drawing.AgendaAppointmentDisplayOptions>(AgendaView.AppointmentDisplayOptionsProperty, typeof(AgendaView)); }
			// The value is forwarded to SetValue unchanged; the wrapper does no checking of its
			// own.
			set { SetValue(AgendaView.AppointmentDisplayOptionsProperty, value); }
		}
	}
	#endregion
	#region DateHeaderTriggerExtension
	/// <summary>
	/// Trigger-side wrapper for DateHeader's range, content and Style settings; each member reads
	/// and writes exactly one DateHeader dependency property.
	/// </summary>
	public class DateHeaderTriggerExtension : SchedulerFrameworkComponentTriggerExtension {
		[
		DXTypedStyleDescription(typeof(DateHeader), "AutoAdjustDateRanges")
		]
		public bool AutoAdjustDateRanges {
			get { return GetValue<bool>(DateHeader.AutoAdjustDateRangesProperty, typeof(DateHeader)); }
			// Only this flag is written. DateHeaderRanges below is a separate key, so a trigger
			// that sets both stores two independent values.
			set { SetValue(DateHeader.AutoAdjustDateRangesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplate")
		]
		public DataTemplate ContentTemplate {
			// ContentTemplate and ContentTemplateSelector are separate keys; this wrapper sets
			// either or both without choosing between them.
			get { return GetValue<DataTemplate>(DateHeader.ContentTemplateProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DateHeader.ContentTemplateSelectorProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "DateHeaderRanges")
		]
		public DevExpress.XtraScheduler.RangeList DateHeaderRanges {
			get { return GetValue<DevExpress.XtraScheduler.RangeList>(DateHeader.DateHeaderRangesProperty, typeof(DateHeader)); }
			// RangeList is a reference type, so a null value passes straight through to SetValue.
			set { SetValue(DateHeader.DateHeaderRangesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "Style")
		]
		public Style Style {
			// Wraps the DateHeader's own StyleProperty, so a trigger can swap the header's whole
			// Style rather than one setting.
			get { return GetValue<Style>(DateHeader.StyleProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.StyleProperty, value); }
		}
	}
	#endregion
	#region DateHeaderStyle
	/// <summary>
	/// Style for DateHeader. Each setting has two entry points: the typed property takes a literal
	/// value, and the _Source property takes a markup extension that supplies it.
	/// </summary>
	public class DateHeaderStyle : SchedulerFrameworkComponentStyle {
		protected override System.Type GetTargetType() {
			return typeof(DateHeader);
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "AutoAdjustDateRanges")
		]
		public bool AutoAdjustDateRanges {
			get { return GetValue<bool>(DateHeader.AutoAdjustDateRangesProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.AutoAdjustDateRangesProperty, value); }
		}
		/// <summary>
		/// The twin's attribute repeats the base property name, not the suffixed member name, so
		/// both members describe the same DateHeader property.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(DateHeader), "AutoAdjustDateRanges")
		]
		public MarkupExtension AutoAdjustDateRanges_Source {
			// Reads through GetSource_ with the key alone; no owner type is passed, unlike the
			// typed getter.
			get { return GetSource_(DateHeader.AutoAdjustDateRangesProperty); }
			// Writes the same AutoAdjustDateRangesProperty key as the typed setter above. This
			// wrapper does not decide which entry wins when both are set.
			set { SetSource(DateHeader.AutoAdjustDateRangesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplate")
		]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(DateHeader.ContentTemplateProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplate")
		]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(DateHeader.ContentTemplateProperty); }
			set { SetSource(DateHeader.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(DateHeader.ContentTemplateSelectorProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "ContentTemplateSelector")
		]
		public MarkupExtension ContentTemplateSelector_Source {
			get { return GetSource_(DateHeader.ContentTemplateSelectorProperty); }
			set { SetSource(DateHeader.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "DateHeaderRanges")
		]
		public DevExpress.XtraScheduler.RangeList DateHeaderRanges {
			get { return GetValue<DevExpress.XtraScheduler.RangeList>(DateHeader.DateHeaderRangesProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.DateHeaderRangesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "DateHeaderRanges")
		]
		public MarkupExtension DateHeaderRanges_Source {
			get { return GetSource_(DateHeader.DateHeaderRangesProperty); }
			set { SetSource(DateHeader.DateHeaderRangesProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "Style")
		]
		public Style Style {
			get { return GetValue<Style>(DateHeader.StyleProperty, typeof(DateHeader)); }
			set { SetValue(DateHeader.StyleProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(DateHeader), "Style")
		]
		public MarkupExtension Style_Source {
			// Targets StyleProperty itself, so a markup extension can provide the DateHeader's
			// whole Style.
			get { return GetSource_(DateHeader.StyleProperty); }
			set { SetSource(DateHeader.StyleProperty, value); }
		}
	}
	#endregion
	#region ResourceControlTriggerExtension
	/// <summary>
	/// Trigger-side wrapper for ResourceControl: templates, the Resource object, the two label
	/// widths and Style.
	/// </summary>
	public class ResourceControlTriggerExtension : SchedulerFrameworkComponentTriggerExtension {
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplate")
		]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(ResourceControl.ContentTemplateProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ResourceControl.ContentTemplateSelectorProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Resource")
		]
		public DevExpress.XtraScheduler.Resource Resource {
			// Resource is a reference type, so null is read and written as is.
			get { return GetValue<DevExpress.XtraScheduler.Resource>(ResourceControl.ResourceProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelAutoFitMaxWidth")
		]
		public double ResourceLabelAutoFitMaxWidth {
			// Both label widths are plain doubles with no range check here. For example, -1 or
			// double.NaN reaches SetValue unchanged.
			get { return GetValue<double>(ResourceControl.ResourceLabelAutoFitMaxWidthProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceLabelAutoFitMaxWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelWidth")
		]
		public double ResourceLabelWidth {
			// Stored under its own key, apart from ResourceLabelAutoFitMaxWidth; setting one
			// leaves the other as it was.
			get { return GetValue<double>(ResourceControl.ResourceLabelWidthProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceLabelWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Style")
		]
		public Style Style {
			get { return GetValue<Style>(ResourceControl.StyleProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.StyleProperty, value); }
		}
	}
	#endregion
	#region ResourceControlStyle
	/// <summary>
	/// Style for ResourceControl. Like DateHeaderStyle, it pairs every typed setting with a
	/// MarkupExtension-typed _Source twin keyed by the same dependency property.
	/// </summary>
	public class ResourceControlStyle : SchedulerFrameworkComponentStyle {
		protected override System.Type GetTargetType() {
			return typeof(ResourceControl);
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplate")
		]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(ResourceControl.ContentTemplateProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplate")
		]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(ResourceControl.ContentTemplateProperty); }
			set { SetSource(ResourceControl.ContentTemplateProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplateSelector")
		]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ResourceControl.ContentTemplateSelectorProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ContentTemplateSelector")
		]
		public MarkupExtension ContentTemplateSelector_Source {
			get { return GetSource_(ResourceControl.ContentTemplateSelectorProperty); }
			set { SetSource(ResourceControl.ContentTemplateSelectorProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Resource")
		]
		public DevExpress.XtraScheduler.Resource Resource {
			get { return GetValue<DevExpress.XtraScheduler.Resource>(ResourceControl.ResourceProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Resource")
		]
		public MarkupExtension Resource_Source {
			// Lets a markup extension supply the Resource instead of a literal Resource instance.
			get { return GetSource_(ResourceControl.ResourceProperty); }
			set { SetSource(ResourceControl.ResourceProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelAutoFitMaxWidth")
		]
		public double ResourceLabelAutoFitMaxWidth {
			get { return GetValue<double>(ResourceControl.ResourceLabelAutoFitMaxWidthProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceLabelAutoFitMaxWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelAutoFitMaxWidth")
		]
		public MarkupExtension ResourceLabelAutoFitMaxWidth_Source {
			get { return GetSource_(ResourceControl.ResourceLabelAutoFitMaxWidthProperty); }
			set { SetSource(ResourceControl.ResourceLabelAutoFitMaxWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelWidth")
		]
		public double ResourceLabelWidth {
			get { return GetValue<double>(ResourceControl.ResourceLabelWidthProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.ResourceLabelWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "ResourceLabelWidth")
		]
		public MarkupExtension ResourceLabelWidth_Source {
			get { return GetSource_(ResourceControl.ResourceLabelWidthProperty); }
			set { SetSource(ResourceControl.ResourceLabelWidthProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Style")
		]
		public Style Style {
			get { return GetValue<Style>(ResourceControl.StyleProperty, typeof(ResourceControl)); }
			set { SetValue(ResourceControl.StyleProperty, value); }
		}
		[
		DXTypedStyleDescription(typeof(ResourceControl), "Style")
		]
		public MarkupExtension Style_Source {
			// Like the typed Style property above, this replaces the ResourceControl's whole
			// Style, here from a markup extension.
			get { return GetSource_(ResourceControl.StyleProperty); }
			set { SetSource(ResourceControl.StyleProperty, value); }
		}
	}
	#endregion
}
