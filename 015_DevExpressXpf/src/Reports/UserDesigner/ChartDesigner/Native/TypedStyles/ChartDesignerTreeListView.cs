/*
 * Adds typed-style access for ChartDesignerTreeListView on top of the grid TreeListView pair. Both
 * classes expose HotTrackNode through GetValue<T> and SetValue on its dependency property. The
 * style also offers a _Source twin and the FocusedRowHandleChanging event.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChartDesignerTreeListViewStyle;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Controls;
	using DevExpress.Xpf.Grid;
	
	public class ChartDesignerTreeListViewTriggerExtension : DevExpress.Xpf.Grid.TypedStyles.TreeListViewTriggerExtension {
		[DXTypedStyleDescription(typeof(ChartDesignerTreeListView), "HotTrackNode")]
		public ChartElementNodeBase HotTrackNode { 
			get { return this.GetValue<ChartElementNodeBase>(ChartDesignerTreeListView.HotTrackNodeProperty, typeof(ChartDesignerTreeListView)); }
			set { SetValue(ChartDesignerTreeListView.HotTrackNodeProperty, value); }
		}
	}

	#region #ME
	public class ChartDesignerTreeListViewStyle : DevExpress.Xpf.Grid.TypedStyles.TreeListViewStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartDesignerTreeListView);
		}
		[DXTypedStyleDescription(typeof(ChartDesignerTreeListView), "HotTrackNode")]
		public ChartElementNodeBase HotTrackNode { 
			get { return this.GetValue<ChartElementNodeBase>(ChartDesignerTreeListView.HotTrackNodeProperty, typeof(ChartDesignerTreeListView)); }
			set { SetValue(ChartDesignerTreeListView.HotTrackNodeProperty, value); }
		}
		/// <summary>
		/// HotTrackNode_Source lets the hot-tracked node be given by a markup extension, using the
		/// same HotTrackNodeProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerTreeListView), "HotTrackNode")]
		public MarkupExtension HotTrackNode_Source { 
			get { return GetSource_(ChartDesignerTreeListView.HotTrackNodeProperty); }
			set { SetSource(ChartDesignerTreeListView.HotTrackNodeProperty, value); } 
		}
		/// <summary>
		/// Unlike the property members, the event accessors go through AddHandler and
		/// RemoveHandler, with ChartDesignerTreeListView.FocusedRowHandleChangingEvent as the key.
		/// This class keeps no delegate field, so removal must pass the same handler instance that
		/// was added.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerTreeListView), "FocusedRowHandleChanging")]
		public event DevExpress.Xpf.Grid.FocusedRowHandleChangingEventHandler FocusedRowHandleChanging {
			add { AddHandler(ChartDesignerTreeListView.FocusedRowHandleChangingEvent, value); }
			remove { RemoveHandler(ChartDesignerTreeListView.FocusedRowHandleChangingEvent, value); }
		}
	}
	#endregion #ME
}
