/*
 * The trigger-extension counterpart of CircularDiagram2DItemsControlStyle, exposing the same four
 * CircularDiagram2DItemsControl dependency properties as typed members. Getters read with GetValue
 * and the owning control type; setters write with SetValue. There are no _Source members, so each
 * property takes only a value of its declared type, and there is no target-type override.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Collections.ObjectModel;
	using System.ComponentModel;
	using System.Windows;
	using DevExpress.Xpf.TypedStyles;
	public class CircularDiagram2DItemsControlTriggerExtension : Diagram2DItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "AxisItems")]
		public ObservableCollection<object> AxisItems {
			get { return this.GetValue<ObservableCollection<object>>(CircularDiagram2DItemsControl.AxisItemsProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.AxisItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "Diagram")]
		public CircularDiagram2D Diagram {
			get { return this.GetValue<CircularDiagram2D>(CircularDiagram2DItemsControl.DiagramProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.DiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "DiagramContent")]
		public UIElement DiagramContent {
			get { return this.GetValue<UIElement>(CircularDiagram2DItemsControl.DiagramContentProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.DiagramContentProperty, value); }
		}
		/// <summary>
		/// Uses the same Common category as the style's matching member; attribute order has no
		/// effect on meaning.
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(CircularDiagram2DItemsControl), "SeriesLabelItems")]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems {
			get { return this.GetValue<ObservableCollection<SeriesLabelItem>>(CircularDiagram2DItemsControl.SeriesLabelItemsProperty, typeof(CircularDiagram2DItemsControl)); }
			set { SetValue(CircularDiagram2DItemsControl.SeriesLabelItemsProperty, value); }
		}
	}
}
