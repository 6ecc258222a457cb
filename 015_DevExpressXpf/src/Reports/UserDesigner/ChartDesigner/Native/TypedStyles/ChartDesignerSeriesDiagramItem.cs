/*
 * Narrows the series-item chain one level further, to ChartDesignerSeriesDiagramItem. The empty
 * trigger extension and the target-type-only style inherit View and View_Source from the
 * series-base diagram item classes.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChartDesignerSeriesDiagramItemStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChartDesignerSeriesDiagramItemTriggerExtension : ChartDesignerSeriesBaseDiagramItemTriggerExtension {
	}

	#region #ME
	public class ChartDesignerSeriesDiagramItemStyle : ChartDesignerSeriesBaseDiagramItemStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartDesignerSeriesDiagramItem);
		}
	}
	#endregion #ME
}
