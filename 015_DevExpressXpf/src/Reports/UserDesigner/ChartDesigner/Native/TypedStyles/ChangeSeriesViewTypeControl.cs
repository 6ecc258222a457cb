/*
 * Adds one more level for ChangeSeriesViewTypeControl by deriving from the AddSeries pair rather
 * than from the gallery base. It inherits that chain's properties and only narrows the target type
 * again.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChangeSeriesViewTypeControlStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChangeSeriesViewTypeControlTriggerExtension : AddSeriesControlTriggerExtension {
	}

	#region #ME
	public class ChangeSeriesViewTypeControlStyle : AddSeriesControlStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChangeSeriesViewTypeControl);
		}
	}
	#endregion #ME
}
