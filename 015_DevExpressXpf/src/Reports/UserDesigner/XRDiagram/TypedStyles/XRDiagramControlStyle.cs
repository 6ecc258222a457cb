/*
 * Maps XRDiagramControl's dependency properties onto typed style and trigger members, building on
 * the render-layer diagram control wrappers it derives from. XRDiagramControlStyle exposes seven
 * properties. Each appears as a typed value written through SetValue and as a _Source form that
 * takes a MarkupExtension through SetSource, and both forms are keyed by the same dependency
 * property. XRDiagramControlTriggerExtension repeats those seven as typed values and adds
 * StatusInfo, which the style does not expose.
 */
using System.Windows.Markup;
using System;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles;
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	/// <summary>
	/// The XRDiagramControl target type replaces the one chosen by
	/// DiagramControlWithRenderLayerStyle. Members inherited from that base remain available
	/// alongside the ones below.
	/// </summary>
	public class XRDiagramControlStyle : DiagramControlWithRenderLayerStyle {
		protected override Type GetTargetType() { return typeof(XRDiagramControl); }
		/// <summary>
		/// BandHeaderLevelWidth is a double. The setter forwards it to SetValue as given, because
		/// this wrapper does no range check.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "BandHeaderLevelWidth")]
		public double BandHeaderLevelWidth { get { return GetValue<double>(XRDiagramControl.BandHeaderLevelWidthProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.BandHeaderLevelWidthProperty, value); } }
		/// <summary>
		/// The _Source form lets the width come from a binding or a resource instead of a literal
		/// number.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "BandHeaderLevelWidth")]
		public MarkupExtension BandHeaderLevelWidth_Source { get { return GetSource_(XRDiagramControl.BandHeaderLevelWidthProperty); } set { SetSource(XRDiagramControl.BandHeaderLevelWidthProperty, value); } }
		/// <summary>
		/// MaxBandNestingLevel is an int. The wrapper does not validate it, so values such as zero
		/// or negatives reach SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "MaxBandNestingLevel")]
		public int MaxBandNestingLevel { get { return GetValue<int>(XRDiagramControl.MaxBandNestingLevelProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.MaxBandNestingLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "MaxBandNestingLevel")]
		public MarkupExtension MaxBandNestingLevel_Source { get { return GetSource_(XRDiagramControl.MaxBandNestingLevelProperty); } set { SetSource(XRDiagramControl.MaxBandNestingLevelProperty, value); } }
		/// <summary>
		/// Visibility is fully qualified because the file imports no System.Windows namespace. The
		/// value is one of Visible, Hidden or Collapsed.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RootMarginsVisibility")]
		public System.Windows.Visibility RootMarginsVisibility { get { return GetValue<System.Windows.Visibility>(XRDiagramControl.RootMarginsVisibilityProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.RootMarginsVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RootMarginsVisibility")]
		public MarkupExtension RootMarginsVisibility_Source { get { return GetSource_(XRDiagramControl.RootMarginsVisibilityProperty); } set { SetSource(XRDiagramControl.RootMarginsVisibilityProperty, value); } }
		/// <summary>
		/// RulerWidth is a double and, like BandHeaderLevelWidth, is forwarded to SetValue without
		/// any check.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RulerWidth")]
		public double RulerWidth { get { return GetValue<double>(XRDiagramControl.RulerWidthProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.RulerWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RulerWidth")]
		public MarkupExtension RulerWidth_Source { get { return GetSource_(XRDiagramControl.RulerWidthProperty); } set { SetSource(XRDiagramControl.RulerWidthProperty, value); } }
		/// <summary>
		/// ShowFavoriteProperties is a bool flag read through GetValue&lt;bool&gt; with
		/// XRDiagramControl as the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "ShowFavoriteProperties")]
		public bool ShowFavoriteProperties { get { return GetValue<bool>(XRDiagramControl.ShowFavoritePropertiesProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.ShowFavoritePropertiesProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "ShowFavoriteProperties")]
		public MarkupExtension ShowFavoriteProperties_Source { get { return GetSource_(XRDiagramControl.ShowFavoritePropertiesProperty); } set { SetSource(XRDiagramControl.ShowFavoritePropertiesProperty, value); } }
		/// <summary>
		/// XRCommands takes a BaseXRCommands object. To supply it from a binding or a resource
		/// instead of an instance, use XRCommands_Source.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XRCommands")]
		public BaseXRCommands XRCommands { get { return GetValue<BaseXRCommands>(XRDiagramControl.XRCommandsProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.XRCommandsProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XRCommands")]
		public MarkupExtension XRCommands_Source { get { return GetSource_(XRDiagramControl.XRCommandsProperty); } set { SetSource(XRDiagramControl.XRCommandsProperty, value); } }
		/// <summary>
		/// XREditorCommands is typed as BaseXREditorCommands, a separate type from XRCommands, and
		/// has its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XREditorCommands")]
		public BaseXREditorCommands XREditorCommands { get { return GetValue<BaseXREditorCommands>(XRDiagramControl.XREditorCommandsProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.XREditorCommandsProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XREditorCommands")]
		public MarkupExtension XREditorCommands_Source { get { return GetSource_(XRDiagramControl.XREditorCommandsProperty); } set { SetSource(XRDiagramControl.XREditorCommandsProperty, value); } }
	}
	/// <summary>
	/// This trigger counterpart holds typed values only. StatusInfo exists only here, so it can be
	/// tested in a trigger but cannot be set through XRDiagramControlStyle.
	/// </summary>
	public class XRDiagramControlTriggerExtension : DiagramControlWithRenderLayerTriggerExtension {
		[DXTypedStyleDescription(typeof(XRDiagramControl), "BandHeaderLevelWidth")]
		public double BandHeaderLevelWidth { get { return GetValue<double>(XRDiagramControl.BandHeaderLevelWidthProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.BandHeaderLevelWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "MaxBandNestingLevel")]
		public int MaxBandNestingLevel { get { return GetValue<int>(XRDiagramControl.MaxBandNestingLevelProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.MaxBandNestingLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RootMarginsVisibility")]
		public System.Windows.Visibility RootMarginsVisibility { get { return GetValue<System.Windows.Visibility>(XRDiagramControl.RootMarginsVisibilityProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.RootMarginsVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "RulerWidth")]
		public double RulerWidth { get { return GetValue<double>(XRDiagramControl.RulerWidthProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.RulerWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "ShowFavoriteProperties")]
		public bool ShowFavoriteProperties { get { return GetValue<bool>(XRDiagramControl.ShowFavoritePropertiesProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.ShowFavoritePropertiesProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XRCommands")]
		public BaseXRCommands XRCommands { get { return GetValue<BaseXRCommands>(XRDiagramControl.XRCommandsProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.XRCommandsProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramControl), "XREditorCommands")]
		public BaseXREditorCommands XREditorCommands { get { return GetValue<BaseXREditorCommands>(XRDiagramControl.XREditorCommandsProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.XREditorCommandsProperty, value); } }
		/// <summary>
		/// StatusInfo is a string, and the setter forwards it to SetValue as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramControl), "StatusInfo")]
		public string StatusInfo { get { return GetValue<string>(XRDiagramControl.StatusInfoProperty, typeof(XRDiagramControl)); } set { SetValue(XRDiagramControl.StatusInfoProperty, value); } }
	}
}
