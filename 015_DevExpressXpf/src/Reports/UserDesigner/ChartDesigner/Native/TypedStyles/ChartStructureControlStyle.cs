/*
 * Exposes ChartStructureControl's dependency properties as ordinary typed members, so that styles
 * and triggers can set them as CLR properties. ChartStructureControlStyle declares each property
 * twice, and both forms are keyed by the same dependency property. The plain form stores a fixed
 * value through SetValue. The _Source form stores a MarkupExtension, such as a binding, through
 * SetSource. ChartStructureControlTriggerExtension exposes only plain typed values, and its
 * property set is not the same as the style's.
 */
using System;
using System.Windows.Markup;
using System.Collections.ObjectModel;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	/// <summary>
	/// GetTargetType returns ChartStructureControl, the target type the base class uses for this
	/// style, and every member below refers to that control's dependency properties.
	/// </summary>
	public class ChartStructureControlStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(ChartStructureControl); }
		/// <summary>
		/// The getter passes both EditingChartDiagramItemProperty and ChartStructureControl as the
		/// owner type to GetValue. The setter forwards the value to SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "EditingChartDiagramItem")]
		public XRChartDiagramItem EditingChartDiagramItem { get { return GetValue<XRChartDiagramItem>(ChartStructureControl.EditingChartDiagramItemProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.EditingChartDiagramItemProperty, value); } }
		/// <summary>
		/// This member takes a MarkupExtension instead of a value, so the property can come from a
		/// binding or a resource reference in XAML. It is keyed by the same dependency property as
		/// the typed member above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "EditingChartDiagramItem")]
		public MarkupExtension EditingChartDiagramItem_Source { get { return GetSource_(ChartStructureControl.EditingChartDiagramItemProperty); } set { SetSource(ChartStructureControl.EditingChartDiagramItemProperty, value); } }
		/// <summary>
		/// HotTrackNode is typed as ChartElementNodeBase, so any node derived from that base can be
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "HotTrackNode")]
		public ChartElementNodeBase HotTrackNode { get { return GetValue<ChartElementNodeBase>(ChartStructureControl.HotTrackNodeProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.HotTrackNodeProperty, value); } }
		[DXTypedStyleDescription(typeof(ChartStructureControl), "HotTrackNode")]
		public MarkupExtension HotTrackNode_Source { get { return GetSource_(ChartStructureControl.HotTrackNodeProperty); } set { SetSource(ChartStructureControl.HotTrackNodeProperty, value); } }
		/// <summary>
		/// SelectedNode has the same node type as HotTrackNode. Its paired _Source member below
		/// takes a markup extension instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { get { return GetValue<ChartElementNodeBase>(ChartStructureControl.SelectedNodeProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.SelectedNodeProperty, value); } }
		[DXTypedStyleDescription(typeof(ChartStructureControl), "SelectedNode")]
		public MarkupExtension SelectedNode_Source { get { return GetSource_(ChartStructureControl.SelectedNodeProperty); } set { SetSource(ChartStructureControl.SelectedNodeProperty, value); } }
	}
	/// <summary>
	/// This trigger counterpart has plain typed members only, with no _Source forms. Items and
	/// RootNode appear only here, so they can be tested in a trigger but cannot be set through
	/// ChartStructureControlStyle.
	/// </summary>
	public class ChartStructureControlTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ChartStructureControl), "EditingChartDiagramItem")]
		public XRChartDiagramItem EditingChartDiagramItem { get { return GetValue<XRChartDiagramItem>(ChartStructureControl.EditingChartDiagramItemProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.EditingChartDiagramItemProperty, value); } }
		[DXTypedStyleDescription(typeof(ChartStructureControl), "HotTrackNode")]
		public ChartElementNodeBase HotTrackNode { get { return GetValue<ChartElementNodeBase>(ChartStructureControl.HotTrackNodeProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.HotTrackNodeProperty, value); } }
		[DXTypedStyleDescription(typeof(ChartStructureControl), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { get { return GetValue<ChartElementNodeBase>(ChartStructureControl.SelectedNodeProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.SelectedNodeProperty, value); } }
		/// <summary>
		/// Items is typed as ObservableCollection&lt;ChartElementNodeBase&gt;, so the assigned
		/// value must be that collection type and not an arbitrary list.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "Items")]
		public ObservableCollection<ChartElementNodeBase> Items { get { return GetValue<ObservableCollection<ChartElementNodeBase>>(ChartStructureControl.ItemsProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.ItemsProperty, value); } }
		/// <summary>
		/// RootNode is typed as ChartNode, which is narrower than the ChartElementNodeBase type
		/// used by the other node properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartStructureControl), "RootNode")]
		public ChartNode RootNode { get { return GetValue<ChartNode>(ChartStructureControl.RootNodeProperty, typeof(ChartStructureControl)); } set { SetValue(ChartStructureControl.RootNodeProperty, value); } }
	}
}
