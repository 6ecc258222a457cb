/*
 * A typed style for CircularDiagram2DItemsControl. It extends Diagram2DItemsControlStyle, which is
 * itself built on ChartItemsControlStyle, with four properties of the control. Every property is a
 * pair over one dependency property. The typed member reads with GetValue, passing the control
 * type, and writes with SetValue. The _Source member returns or stores a MarkupExtension through
 * GetSource_ and SetSource. The collection-typed members return whatever GetValue yields and hand
 * their argument to SetValue without touching its contents.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Collections.ObjectModel;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	public class CircularDiagram2DItemsControlStyle : Diagram2DItemsControlStyle {
		/// <summary>
		/// Reports CircularDiagram2DItemsControl as the target type in place of the answer from
		/// Diagram2DItemsControlStyle.
		/// </summary>
		protected override Type GetTargetType() { return typeof(CircularDiagram2DItemsControl); }
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "AxisItems")]
		public ObservableCollection<object> AxisItems {
			get { return this.GetValue<ObservableCollection<object>>(CircularDiagram2DItemsControl.AxisItemsProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.AxisItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "AxisItems")]
		public MarkupExtension AxisItems_Source {
			get { return GetSource_(CircularDiagram2DItemsControl.AxisItemsProperty); }
			set { SetSource(CircularDiagram2DItemsControl.AxisItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "Diagram")]
		public CircularDiagram2D Diagram {
			get { return this.GetValue<CircularDiagram2D>(CircularDiagram2DItemsControl.DiagramProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.DiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "Diagram")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(CircularDiagram2DItemsControl.DiagramProperty); }
			set { SetSource(CircularDiagram2DItemsControl.DiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "DiagramContent")]
		public UIElement DiagramContent {
			get { return this.GetValue<UIElement>(CircularDiagram2DItemsControl.DiagramContentProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.DiagramContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "DiagramContent")]
		public MarkupExtension DiagramContent_Source {
			get { return GetSource_(CircularDiagram2DItemsControl.DiagramContentProperty); }
			set { SetSource(CircularDiagram2DItemsControl.DiagramContentProperty, value); }
		}
		/// <summary>
		/// The Category("Common") attribute groups this pair under Common in a property grid. These
		/// are the only members in this class that carry a category.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "SeriesLabelItems")]
		[Category("Common")]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems {
			get { return this.GetValue<ObservableCollection<SeriesLabelItem>>(CircularDiagram2DItemsControl.SeriesLabelItemsProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.SeriesLabelItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "SeriesLabelItems")]
		[Category("Common")]
		public MarkupExtension SeriesLabelItems_Source {
			get { return GetSource_(CircularDiagram2DItemsControl.SeriesLabelItemsProperty); }
			set { SetSource(CircularDiagram2DItemsControl.SeriesLabelItemsProperty, value); }
		}
	}
}
