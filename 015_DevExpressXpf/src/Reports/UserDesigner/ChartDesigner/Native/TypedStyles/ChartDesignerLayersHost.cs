/*
 * Extends the XRDiagram layers-host typed styles for ChartDesignerLayersHost. The trigger
 * extension adds nothing and the style only swaps the target type, so all settable members come
 * from the XRLayersHost base pair.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChartDesignerLayersHostStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChartDesignerLayersHostTriggerExtension : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRLayersHostTriggerExtension {
	}

	#region #ME
	public class ChartDesignerLayersHostStyle : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRLayersHostStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartDesignerLayersHost);
		}
	}
	#endregion #ME
}
