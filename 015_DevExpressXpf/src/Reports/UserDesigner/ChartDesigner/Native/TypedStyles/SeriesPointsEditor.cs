/*
 * Maps SeriesPointsEditor dependency properties to typed CLR members. The trigger extension covers
 * SelectedNode, Points and Series, while the style covers only SelectedNode and its
 * MarkupExtension _Source twin. Both classes go through GetValue<T> and SetValue on the same
 * dependency properties.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.SeriesPointsEditorStyle;
	using DevExpress.Xpf.TypedStyles;
	using System.Collections.ObjectModel;
	using System.Windows.Controls;
	using DevExpress.XtraCharts;
	
	public class SeriesPointsEditorTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(SeriesPointsEditor), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { 
			get { return this.GetValue<ChartElementNodeBase>(SeriesPointsEditor.SelectedNodeProperty, typeof(SeriesPointsEditor)); }
			set { SetValue(SeriesPointsEditor.SelectedNodeProperty, value); }
		}
		/// <summary>
		/// Points is typed as ObservableCollection&lt;SeriesPoint&gt; from XtraCharts, so a trigger
		/// supplies a whole collection rather than single points.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointsEditor), "Points")]
		public ObservableCollection<SeriesPoint> Points { 
			get { return this.GetValue<ObservableCollection<SeriesPoint>>(SeriesPointsEditor.PointsProperty, typeof(SeriesPointsEditor)); }
			set { SetValue(SeriesPointsEditor.PointsProperty, value); }
		}
		/// <summary>
		/// Series is the XtraCharts Series type. Points, Series and SelectedNode are each keyed to
		/// their own SeriesPointsEditor dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(SeriesPointsEditor), "Series")]
		public Series Series { 
			get { return this.GetValue<Series>(SeriesPointsEditor.SeriesProperty, typeof(SeriesPointsEditor)); }
			set { SetValue(SeriesPointsEditor.SeriesProperty, value); }
		}
	}

	#region #ME
	/// <summary>
	/// The style has SelectedNode only; Points and Series appear solely on the trigger extension
	/// above.
	/// </summary>
	public class SeriesPointsEditorStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType()
		{
			return typeof(SeriesPointsEditor);
		}
		[DXTypedStyleDescription(typeof(SeriesPointsEditor), "SelectedNode")]
		public ChartElementNodeBase SelectedNode { 
			get { return this.GetValue<ChartElementNodeBase>(SeriesPointsEditor.SelectedNodeProperty, typeof(SeriesPointsEditor)); }
			set { SetValue(SeriesPointsEditor.SelectedNodeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SeriesPointsEditor), "SelectedNode")]
		public MarkupExtension SelectedNode_Source { 
			get { return GetSource_(SeriesPointsEditor.SelectedNodeProperty); }
			set { SetSource(SeriesPointsEditor.SelectedNodeProperty, value); } 
		}
	}
	#endregion #ME
}
