/*
 * Provides typed style and trigger wrappers for DataMemberDropTargetControlBase's dependency
 * properties, then reuses them for five concrete drop-target controls. The base style declares six
 * properties. Each appears as a typed value written through SetValue and as a _Source form that
 * stores a MarkupExtension through SetSource. The base trigger extension declares the same six as
 * typed values only. Each derived style overrides only GetTargetType, so it inherits all six
 * property pairs, and those pairs still address the base control's dependency properties. The
 * derived trigger extensions add no members of their own.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.ChartDesigner;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	/// <summary>
	/// This is the base style for the drop-target family. Each subclass replaces its GetTargetType
	/// result, while the properties stay tied to DataMemberDropTargetControlBase as the owner type.
	/// </summary>
	public class DataMemberDropTargetControlBaseStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(DataMemberDropTargetControlBase); }
		/// <summary>
		/// The value type is XtraReportDiagramItem. GetValue receives the dependency property and
		/// DataMemberDropTargetControlBase as its owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "ChartDesignerReportModel")]
		public XtraReportDiagramItem ChartDesignerReportModel { get { return GetValue<XtraReportDiagramItem>(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "ChartDesignerReportModel")]
		public MarkupExtension ChartDesignerReportModel_Source { get { return GetSource_(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty); } set { SetSource(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty, value); } }
		/// <summary>
		/// The property has the same name as its type, DesignerXRChartDiagramItem, which C#
		/// permits. The generic argument given to GetValue still refers to the type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "DesignerXRChartDiagramItem")]
		public DesignerXRChartDiagramItem DesignerXRChartDiagramItem { get { return GetValue<DesignerXRChartDiagramItem>(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "DesignerXRChartDiagramItem")]
		public MarkupExtension DesignerXRChartDiagramItem_Source { get { return GetSource_(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty); } set { SetSource(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty, value); } }
		/// <summary>
		/// IsDataMemberSet is a bool read through GetValue&lt;bool&gt;. To drive it from a binding
		/// instead of a fixed value, use IsDataMemberSet_Source.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsDataMemberSet")]
		public bool IsDataMemberSet { get { return GetValue<bool>(DataMemberDropTargetControlBase.IsDataMemberSetProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.IsDataMemberSetProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsDataMemberSet")]
		public MarkupExtension IsDataMemberSet_Source { get { return GetSource_(DataMemberDropTargetControlBase.IsDataMemberSetProperty); } set { SetSource(DataMemberDropTargetControlBase.IsDataMemberSetProperty, value); } }
		/// <summary>
		/// IsHot is another bool flag. Like the others, it has a typed form and a _Source form
		/// keyed by the same dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsHot")]
		public bool IsHot { get { return GetValue<bool>(DataMemberDropTargetControlBase.IsHotProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.IsHotProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsHot")]
		public MarkupExtension IsHot_Source { get { return GetSource_(DataMemberDropTargetControlBase.IsHotProperty); } set { SetSource(DataMemberDropTargetControlBase.IsHotProperty, value); } }
		/// <summary>
		/// SelectedModel is typed as the IXRDiagramItem interface, so any implementing item can be
		/// assigned, including the concrete item types used by the two properties above.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "SelectedModel")]
		public IXRDiagramItem SelectedModel { get { return GetValue<IXRDiagramItem>(DataMemberDropTargetControlBase.SelectedModelProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.SelectedModelProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "SelectedModel")]
		public MarkupExtension SelectedModel_Source { get { return GetSource_(DataMemberDropTargetControlBase.SelectedModelProperty); } set { SetSource(DataMemberDropTargetControlBase.SelectedModelProperty, value); } }
		/// <summary>
		/// The setter passes a null string to SetValue unchanged, because this wrapper does not
		/// check the value.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "Text")]
		public string Text { get { return GetValue<string>(DataMemberDropTargetControlBase.TextProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.TextProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "Text")]
		public MarkupExtension Text_Source { get { return GetSource_(DataMemberDropTargetControlBase.TextProperty); } set { SetSource(DataMemberDropTargetControlBase.TextProperty, value); } }
	}
	/// <summary>
	/// This trigger extension covers the same six properties as the base style, but only as typed
	/// values, with no _Source members.
	/// </summary>
	public class DataMemberDropTargetControlBaseTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "ChartDesignerReportModel")]
		public XtraReportDiagramItem ChartDesignerReportModel { get { return GetValue<XtraReportDiagramItem>(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.ChartDesignerReportModelProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "DesignerXRChartDiagramItem")]
		public DesignerXRChartDiagramItem DesignerXRChartDiagramItem { get { return GetValue<DesignerXRChartDiagramItem>(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.DesignerXRChartDiagramItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsDataMemberSet")]
		public bool IsDataMemberSet { get { return GetValue<bool>(DataMemberDropTargetControlBase.IsDataMemberSetProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.IsDataMemberSetProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "IsHot")]
		public bool IsHot { get { return GetValue<bool>(DataMemberDropTargetControlBase.IsHotProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.IsHotProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "SelectedModel")]
		public IXRDiagramItem SelectedModel { get { return GetValue<IXRDiagramItem>(DataMemberDropTargetControlBase.SelectedModelProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.SelectedModelProperty, value); } }
		[DXTypedStyleDescription(typeof(DataMemberDropTargetControlBase), "Text")]
		public string Text { get { return GetValue<string>(DataMemberDropTargetControlBase.TextProperty, typeof(DataMemberDropTargetControlBase)); } set { SetValue(DataMemberDropTargetControlBase.TextProperty, value); } }
	}
	/// <summary>
	/// Retargets the inherited style to ArgumentDataMemberDropTargetControl. The six inherited
	/// property pairs still read and write the dependency properties declared on
	/// DataMemberDropTargetControlBase.
	/// </summary>
	public class ArgumentDataMemberDropTargetControlStyle : DataMemberDropTargetControlBaseStyle {
		protected override Type GetTargetType() { return typeof(ArgumentDataMemberDropTargetControl); }
	}
	/// <summary>
	/// Adds no members. It gives the argument drop target its own trigger extension type while
	/// reusing the base properties.
	/// </summary>
	public class ArgumentDataMemberDropTargetControlTriggerExtension : DataMemberDropTargetControlBaseTriggerExtension {
	}
	/// <summary>
	/// Retargets the inherited style to ColorDataMemberDropTargetControl. All property members come
	/// from the base style.
	/// </summary>
	public class ColorDataMemberDropTargetControlStyle : DataMemberDropTargetControlBaseStyle {
		protected override Type GetTargetType() { return typeof(ColorDataMemberDropTargetControl); }
	}
	/// <summary>
	/// An empty subclass, so it has exactly the members of
	/// DataMemberDropTargetControlBaseTriggerExtension.
	/// </summary>
	public class ColorDataMemberDropTargetControlTriggerExtension : DataMemberDropTargetControlBaseTriggerExtension {
	}
	/// <summary>
	/// Retargets the inherited style to SeriesDataMemberDropTargetControl and adds no properties.
	/// </summary>
	public class SeriesDataMemberDropTargetControlStyle : DataMemberDropTargetControlBaseStyle {
		protected override Type GetTargetType() { return typeof(SeriesDataMemberDropTargetControl); }
	}
	/// <summary>
	/// An empty trigger extension for the series drop target.
	/// </summary>
	public class SeriesDataMemberDropTargetControlTriggerExtension : DataMemberDropTargetControlBaseTriggerExtension {
	}
	/// <summary>
	/// Retargets the inherited style to ToolTipHintDataMemberDropTargetControl. Its inherited
	/// members are unchanged.
	/// </summary>
	public class ToolTipHintDataMemberDropTargetControlStyle : DataMemberDropTargetControlBaseStyle {
		protected override Type GetTargetType() { return typeof(ToolTipHintDataMemberDropTargetControl); }
	}
	/// <summary>
	/// An empty trigger extension for the tooltip-hint drop target.
	/// </summary>
	public class ToolTipHintDataMemberDropTargetControlTriggerExtension : DataMemberDropTargetControlBaseTriggerExtension {
	}
	/// <summary>
	/// Retargets the inherited style to ValueDataMembersDropTargetControl. The type name uses the
	/// plural DataMembers, unlike its siblings.
	/// </summary>
	public class ValueDataMembersDropTargetControlStyle : DataMemberDropTargetControlBaseStyle {
		protected override Type GetTargetType() { return typeof(ValueDataMembersDropTargetControl); }
	}
	/// <summary>
	/// An empty trigger extension for the value drop target.
	/// </summary>
	public class ValueDataMembersDropTargetControlTriggerExtension : DataMemberDropTargetControlBaseTriggerExtension {
	}
}
