/*
 * Holds the typed-style pair for ChartSeriesBaseDiagramItem, built on the
 * XRChartElementDiagramContainer classes. Both classes expose the series View as a SeriesViewBase
 * through GetValue<T> and SetValue, and the style adds View_Source. The
 * ChartDesignerSeriesBaseDiagramItem pair derives from these classes.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.XtraCharts;
	
	public class ChartSeriesBaseDiagramItemTriggerExtension : XRChartElementDiagramContainerTriggerExtension {
		/// <summary>
		/// View is typed as the XtraCharts SeriesViewBase, so any concrete series view subclass can
		/// be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartSeriesBaseDiagramItem), "View")]
		public SeriesViewBase View { 
			get { return this.GetValue<SeriesViewBase>(ChartSeriesBaseDiagramItem.ViewProperty, typeof(ChartSeriesBaseDiagramItem)); }
			set { SetValue(ChartSeriesBaseDiagramItem.ViewProperty, value); }
		}
	}

	#region #ME
	public class ChartSeriesBaseDiagramItemStyle : XRChartElementDiagramContainerStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartSeriesBaseDiagramItem);
		}
		[DXTypedStyleDescription(typeof(ChartSeriesBaseDiagramItem), "View")]
		public SeriesViewBase View { 
			get { return this.GetValue<SeriesViewBase>(ChartSeriesBaseDiagramItem.ViewProperty, typeof(ChartSeriesBaseDiagramItem)); }
			set { SetValue(ChartSeriesBaseDiagramItem.ViewProperty, value); }
		}
		/// <summary>
		/// View_Source supplies the view by markup extension, using the same ViewProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartSeriesBaseDiagramItem), "View")]
		public MarkupExtension View_Source { 
			get { return GetSource_(ChartSeriesBaseDiagramItem.ViewProperty); }
			set { SetSource(ChartSeriesBaseDiagramItem.ViewProperty, value); } 
		}
	}
	#endregion #ME
}
