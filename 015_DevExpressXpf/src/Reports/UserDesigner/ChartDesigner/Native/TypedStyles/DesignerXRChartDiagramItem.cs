/*
 * Extends the XRChartDiagramItem typed styles for DesignerXRChartDiagramItem. Nothing new is
 * declared: the ChartDesignerDialogServiceTemplate property and its _Source twin are inherited,
 * and the style only narrows the target type.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.DesignerXRChartDiagramItemStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class DesignerXRChartDiagramItemTriggerExtension : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRChartDiagramItemTriggerExtension {
	}

	#region #ME
	public class DesignerXRChartDiagramItemStyle : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.XRChartDiagramItemStyle {
		protected override Type GetTargetType()
		{
			return typeof(DesignerXRChartDiagramItem);
		}
	}
	#endregion #ME
}
