/*
 * Links XRLayersHost into the typed styles by deriving from the diagram LayersHost pair. Neither
 * class adds members beyond a narrowed target type, and ChartDesignerLayersHost's pair derives
 * from them.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRLayersHostStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class XRLayersHostTriggerExtension : DevExpress.Xpf.Diagram.Native.TypedStyles.LayersHostTriggerExtension {
	}

	#region #ME
	public class XRLayersHostStyle : DevExpress.Xpf.Diagram.Native.TypedStyles.LayersHostStyle {
		protected override Type GetTargetType()
		{
			return typeof(XRLayersHost);
		}
	}
	#endregion #ME
}
