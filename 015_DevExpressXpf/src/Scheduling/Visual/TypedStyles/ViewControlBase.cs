/*
 * Typed style and trigger classes for the scheduler's view controls, ViewControlBase and
 * TimelineViewControl. Each typed property forwards to GetValue or SetValue with the target
 * control's dependency property and an owner type. Each _Source twin routes a MarkupExtension
 * through GetSource_ and SetSource to that same property. The timeline pair derives from the base
 * pair, so the scroll offsets are available on both. The trigger extensions carry typed values
 * only, yet they include properties absent from the styles: Commands, AppointmentsViewport,
 * CellHeight and CellWidth.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.Scheduling.VisualData;
	using System.Collections.Generic;
	using DevExpress.XtraScheduler;
	using System.Windows.Markup;
	using System.Windows;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Base style for the view controls; it adds two scroll offsets, each with a double value
	/// member and a MarkupExtension source member.
	/// </summary>
	public class ViewControlBaseStyle : ControlStyle {
		/// <summary>
		/// TimelineViewControlStyle overrides this again, so the derived style keeps these members
		/// but targets the derived control.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ViewControlBase);
		}
		[DXTypedStyleDescription(typeof(ViewControlBase), "HorizontalScrollOffset")]
		public double HorizontalScrollOffset {
			// GetValue<double> casts whatever is stored under HorizontalScrollOffsetProperty to
			// double; the owner type passed along is ViewControlBase.
			get { return GetValue<double>(Visual.ViewControlBase.HorizontalScrollOffsetProperty, typeof(ViewControlBase)); }
			set { SetValue(Visual.ViewControlBase.HorizontalScrollOffsetProperty, value); }
		}
		/// <summary>
		/// Shares its attribute name with HorizontalScrollOffset above, so both members address
		/// HorizontalScrollOffsetProperty. This one takes a MarkupExtension, such as a XAML
		/// binding, in place of a number.
		/// </summary>
		[DXTypedStyleDescription(typeof(ViewControlBase), "HorizontalScrollOffset")]
		public MarkupExtension HorizontalScrollOffset_Source {
			get { return GetSource_(Visual.ViewControlBase.HorizontalScrollOffsetProperty); }
			set { SetSource(Visual.ViewControlBase.HorizontalScrollOffsetProperty, value); }
		}
		/// <summary>
		/// Vertical counterpart of the pair above, following the same value and source pattern with
		/// VerticalScrollOffsetProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ViewControlBase), "VerticalScrollOffset")]
		public double VerticalScrollOffset {
			get { return GetValue<double>(Visual.ViewControlBase.VerticalScrollOffsetProperty, typeof(ViewControlBase)); }
			set { SetValue(Visual.ViewControlBase.VerticalScrollOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ViewControlBase), "VerticalScrollOffset")]
		public MarkupExtension VerticalScrollOffset_Source {
			get { return GetSource_(Visual.ViewControlBase.VerticalScrollOffsetProperty); }
			set { SetSource(Visual.ViewControlBase.VerticalScrollOffsetProperty, value); }
		}
	}
	/// <summary>
	/// Derives from ControlTriggerExtension; its members are plain typed values without _Source
	/// twins.
	/// </summary>
	public class ViewControlBaseTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ViewControlBase), "HorizontalScrollOffset")]
		public double HorizontalScrollOffset {
			get { return GetValue<double>(Visual.ViewControlBase.HorizontalScrollOffsetProperty, typeof(ViewControlBase)); }
			set { SetValue(Visual.ViewControlBase.HorizontalScrollOffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ViewControlBase), "VerticalScrollOffset")]
		public double VerticalScrollOffset {
			get { return GetValue<double>(Visual.ViewControlBase.VerticalScrollOffsetProperty, typeof(ViewControlBase)); }
			set { SetValue(Visual.ViewControlBase.VerticalScrollOffsetProperty, value); }
		}
		/// <summary>
		/// Commands has no counterpart in ViewControlBaseStyle, so it can be set only through the
		/// trigger.
		/// </summary>
		[DXTypedStyleDescription(typeof(ViewControlBase), "Commands")]
		public Visual.ViewControlBase.ViewCommands Commands {
			// ViewCommands is a type nested in ViewControlBase, which is why the value type is
			// written as ViewControlBase.ViewCommands.
			get { return GetValue<Visual.ViewControlBase.ViewCommands>(Visual.ViewControlBase.CommandsProperty, typeof(ViewControlBase)); }
			set { SetValue(Visual.ViewControlBase.CommandsProperty, value); }
		}
	}

	/// <summary>
	/// Inherits both scroll offset pairs from ViewControlBaseStyle and adds seven timeline
	/// properties, each with a value member and a _Source member.
	/// </summary>
	public class TimelineViewControlStyle : ViewControlBaseStyle {
		/// <summary>
		/// Retargets the style to TimelineViewControl; the inherited offset members still pass
		/// ViewControlBase as their owner type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(TimelineViewControl);
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "CellContainers")]
		public IEnumerable<TimelineCellContainerViewModel> CellContainers {
			// GetValue returns the sequence stored under CellContainersProperty, typed as an
			// IEnumerable of TimelineCellContainerViewModel; SetValue stores whatever sequence it
			// is given.
			get { return GetValue<IEnumerable<TimelineCellContainerViewModel>>(Visual.TimelineViewControl.CellContainersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.CellContainersProperty, value); }
		}
		/// <summary>
		/// Source form of the same property, so the cell containers can come from a markup
		/// extension instead of a fixed collection.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "CellContainers")]
		public MarkupExtension CellContainers_Source {
			get { return GetSource_(Visual.TimelineViewControl.CellContainersProperty); }
			set { SetSource(Visual.TimelineViewControl.CellContainersProperty, value); }
		}
		/// <summary>
		/// Date header view models, handled like CellContainers but under DateHeadersProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "DateHeaders")]
		public IEnumerable<TimelineDateHeaderViewModel> DateHeaders {
			get { return GetValue<IEnumerable<TimelineDateHeaderViewModel>>(Visual.TimelineViewControl.DateHeadersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.DateHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "DateHeaders")]
		public MarkupExtension DateHeaders_Source {
			get { return GetSource_(Visual.TimelineViewControl.DateHeadersProperty); }
			set { SetSource(Visual.TimelineViewControl.DateHeadersProperty, value); }
		}
		/// <summary>
		/// Resource header view models, stored under ResourceHeadersProperty with the same value
		/// and source pair.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaders")]
		public IEnumerable<ResourceHeaderViewModel> ResourceHeaders {
			get { return GetValue<IEnumerable<ResourceHeaderViewModel>>(Visual.TimelineViewControl.ResourceHeadersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaders")]
		public MarkupExtension ResourceHeaders_Source {
			get { return GetSource_(Visual.TimelineViewControl.ResourceHeadersProperty); }
			set { SetSource(Visual.TimelineViewControl.ResourceHeadersProperty, value); }
		}
		/// <summary>
		/// Holds a DataTemplate rather than a view model; both the value member and the source
		/// member address ResourceHeaderSeparatorTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderSeparatorTemplate")]
		public DataTemplate ResourceHeaderSeparatorTemplate {
			get { return GetValue<DataTemplate>(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderSeparatorTemplate")]
		public MarkupExtension ResourceHeaderSeparatorTemplate_Source {
			get { return GetSource_(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty); }
			set { SetSource(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty, value); }
		}
		/// <summary>
		/// Takes a WPF Style for the resource headers, so one typed style carries another Style
		/// object as a value.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderStyle")]
		public Style ResourceHeaderStyle {
			get { return GetValue<Style>(Visual.TimelineViewControl.ResourceHeaderStyleProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeaderStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderStyle")]
		public MarkupExtension ResourceHeaderStyle_Source {
			get { return GetSource_(Visual.TimelineViewControl.ResourceHeaderStyleProperty); }
			set { SetSource(Visual.TimelineViewControl.ResourceHeaderStyleProperty, value); }
		}
		/// <summary>
		/// View is typed as the scheduler's TimelineView and is written with its fully qualified
		/// name.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "View")]
		public DevExpress.Xpf.Scheduling.TimelineView View {
			get { return GetValue<DevExpress.Xpf.Scheduling.TimelineView>(Visual.TimelineViewControl.ViewProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ViewProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "View")]
		public MarkupExtension View_Source {
			get { return GetSource_(Visual.TimelineViewControl.ViewProperty); }
			set { SetSource(Visual.TimelineViewControl.ViewProperty, value); }
		}
		/// <summary>
		/// VisualData is the last pair; its type, TimelineViewVisualData, is written without
		/// qualification.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "VisualData")]
		public TimelineViewVisualData VisualData {
			get { return GetValue<TimelineViewVisualData>(Visual.TimelineViewControl.VisualDataProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.VisualDataProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "VisualData")]
		public MarkupExtension VisualData_Source {
			get { return GetSource_(Visual.TimelineViewControl.VisualDataProperty); }
			set { SetSource(Visual.TimelineViewControl.VisualDataProperty, value); }
		}
	}
	/// <summary>
	/// Inherits the scroll offsets and Commands from ViewControlBaseTriggerExtension, repeats the
	/// seven timeline values and adds AppointmentsViewport, CellHeight and CellWidth.
	/// </summary>
	public class TimelineViewControlTriggerExtension : ViewControlBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(TimelineViewControl), "CellContainers")]
		public IEnumerable<TimelineCellContainerViewModel> CellContainers {
			// Makes the same GetValue and SetValue calls as the style member; the trigger offers
			// no MarkupExtension form.
			get { return GetValue<IEnumerable<TimelineCellContainerViewModel>>(Visual.TimelineViewControl.CellContainersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.CellContainersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "DateHeaders")]
		public IEnumerable<TimelineDateHeaderViewModel> DateHeaders {
			get { return GetValue<IEnumerable<TimelineDateHeaderViewModel>>(Visual.TimelineViewControl.DateHeadersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.DateHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaders")]
		public IEnumerable<ResourceHeaderViewModel> ResourceHeaders {
			get { return GetValue<IEnumerable<ResourceHeaderViewModel>>(Visual.TimelineViewControl.ResourceHeadersProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeadersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderSeparatorTemplate")]
		public DataTemplate ResourceHeaderSeparatorTemplate {
			get { return GetValue<DataTemplate>(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeaderSeparatorTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "ResourceHeaderStyle")]
		public Style ResourceHeaderStyle {
			get { return GetValue<Style>(Visual.TimelineViewControl.ResourceHeaderStyleProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ResourceHeaderStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "View")]
		public DevExpress.Xpf.Scheduling.TimelineView View {
			get { return GetValue<DevExpress.Xpf.Scheduling.TimelineView>(Visual.TimelineViewControl.ViewProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.ViewProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TimelineViewControl), "VisualData")]
		public TimelineViewVisualData VisualData {
			get { return GetValue<TimelineViewVisualData>(Visual.TimelineViewControl.VisualDataProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.VisualDataProperty, value); }
		}
		/// <summary>
		/// AppointmentsViewport is read with GetValue&lt;int&gt;, unlike the double-typed and
		/// collection-typed members around it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "AppointmentsViewport")]
		public int AppointmentsViewport {
			get { return GetValue<int>(Visual.TimelineViewControl.AppointmentsViewportProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.AppointmentsViewportProperty, value); }
		}
		/// <summary>
		/// CellHeight and CellWidth have no style counterpart; they are doubles stored under their
		/// own TimelineViewControl properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "CellHeight")]
		public double CellHeight {
			get { return GetValue<double>(Visual.TimelineViewControl.CellHeightProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.CellHeightProperty, value); }
		}
		/// <summary>
		/// The last trigger member; like CellHeight, it passes TimelineViewControl as its owner
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimelineViewControl), "CellWidth")]
		public double CellWidth {
			get { return GetValue<double>(Visual.TimelineViewControl.CellWidthProperty, typeof(TimelineViewControl)); }
			set { SetValue(Visual.TimelineViewControl.CellWidthProperty, value); }
		}
	}
}
