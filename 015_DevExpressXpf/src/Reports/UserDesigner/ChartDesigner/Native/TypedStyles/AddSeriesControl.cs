/*
 * Same shape for AddSeriesControl: an empty trigger extension and a style that only reports
 * AddSeriesControl as its target. Both inherit the gallery-control-base properties, and
 * ChangeSeriesViewTypeControl's pair builds on these two classes.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.AddSeriesControlStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class AddSeriesControlTriggerExtension : ChartDesignerGalleryControlBaseTriggerExtension {
	}

	#region #ME
	public class AddSeriesControlStyle : ChartDesignerGalleryControlBaseStyle {
		protected override Type GetTargetType()
		{
			return typeof(AddSeriesControl);
		}
	}
	#endregion #ME
}
