/*
 * A trigger extension for CircularDiagram2D that adds the diagram's own dependency properties on
 * top of Diagram2DTriggerExtension. Each member is a pass-through: the getter calls GetValue with
 * the CircularDiagram2D property field and type, and the setter calls SetValue with the same
 * field. The members fall into two groups by attribute. Those under Behavior or Brushes stay
 * browsable. AxisItems, DomainBorderGeometry, DomainClipGeometry, Elements, SeriesLabelItems and
 * SeriesItems carry Browsable(false) and EditorBrowsable(Never), which hides them from property
 * grids and IntelliSense. The class has no target-type override and no _Source members.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Collections.ObjectModel;
	using System.ComponentModel;
	using System.Windows.Media;
	using DevExpress.Xpf.TypedStyles;
	public class CircularDiagram2DTriggerExtension : Diagram2DTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "AllowSeriesBitmapCaching")]
		public bool AllowSeriesBitmapCaching {
			get { return this.GetValue<bool>(CircularDiagram2D.AllowSeriesBitmapCachingProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.AllowSeriesBitmapCachingProperty, value); }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "AxisItems")]
		public ObservableCollection<object> AxisItems {
			get { return this.GetValue<ObservableCollection<object>>(CircularDiagram2D.AxisItemsProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.AxisItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderBrush")]
		[Category("Brushes")]
		public Brush DomainBorderBrush {
			get { return this.GetValue<Brush>(CircularDiagram2D.DomainBorderBrushProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.DomainBorderBrushProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderGeometry")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public Geometry DomainBorderGeometry {
			get { return this.GetValue<Geometry>(CircularDiagram2D.DomainBorderGeometryProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.DomainBorderGeometryProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBrush")]
		[Category("Brushes")]
		public Brush DomainBrush {
			get { return this.GetValue<Brush>(CircularDiagram2D.DomainBrushProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.DomainBrushProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainClipGeometry")]
		[Browsable(false)]
		public Geometry DomainClipGeometry {
			get { return this.GetValue<Geometry>(CircularDiagram2D.DomainClipGeometryProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.DomainClipGeometryProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "Elements")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public ObservableCollection<object> Elements {
			get { return this.GetValue<ObservableCollection<object>>(CircularDiagram2D.ElementsProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.ElementsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "LabelsResolveOverlappingMinIndent")]
		[Category("Behavior")]
		public int LabelsResolveOverlappingMinIndent {
			get { return this.GetValue<int>(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "RotationDirection")]
		public CircularDiagramRotationDirection RotationDirection {
			get { return this.GetValue<CircularDiagramRotationDirection>(CircularDiagram2D.RotationDirectionProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.RotationDirectionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "SeriesLabelItems")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems {
			get { return this.GetValue<ObservableCollection<SeriesLabelItem>>(CircularDiagram2D.SeriesLabelItemsProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.SeriesLabelItemsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "ShapeStyle")]
		public CircularDiagramShapeStyle ShapeStyle {
			get { return this.GetValue<CircularDiagramShapeStyle>(CircularDiagram2D.ShapeStyleProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.ShapeStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "StartAngle")]
		[Category("Behavior")]
		public double StartAngle {
			get { return this.GetValue<double>(CircularDiagram2D.StartAngleProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.StartAngleProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "SeriesItems")]
		[Browsable(false)]
		public ReadOnlyObservableCollection<SeriesItem> SeriesItems {
			get { return this.GetValue<ReadOnlyObservableCollection<SeriesItem>>(CircularDiagram2D.SeriesItemsProperty, typeof(CircularDiagram2D)); }
			set { SetValue(CircularDiagram2D.SeriesItemsProperty, value); }
		}
	}
}
