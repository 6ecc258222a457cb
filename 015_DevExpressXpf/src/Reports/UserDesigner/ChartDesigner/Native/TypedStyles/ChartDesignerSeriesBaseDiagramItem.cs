/*
 * Gives ChartDesignerSeriesBaseDiagramItem a typed-style pair that adds no members of its own. The
 * View property and its _Source twin come from the ChartSeriesBaseDiagramItem base, and
 * ChartDesignerSeriesDiagramItem's pair derives from these classes.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChartDesignerSeriesBaseDiagramItemStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChartDesignerSeriesBaseDiagramItemTriggerExtension : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.ChartSeriesBaseDiagramItemTriggerExtension {
	}

	#region #ME
	public class ChartDesignerSeriesBaseDiagramItemStyle : DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles.ChartSeriesBaseDiagramItemStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartDesignerSeriesBaseDiagramItem);
		}
	}
	#endregion #ME
}
