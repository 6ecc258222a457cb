/*
 * Typed style for CircularDiagram2D, built on the chain Diagram2DStyle to DiagramStyle, so it also
 * carries the Diagram-level series properties alongside the circular ones declared here. Every
 * property comes as a pair. The typed member reads through GetValue with typeof(CircularDiagram2D)
 * and writes through SetValue, and the MarkupExtension _Source member goes through GetSource_ and
 * SetSource for the same dependency property. The public pairs are grouped in property grids by
 * Category ("Behavior" or "Brushes"). The geometry and item-collection pairs are hidden from
 * IntelliSense and property browsers by EditorBrowsable(Never) and Browsable(false).
 */
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.TypedStyles;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	/// <summary>
	/// GetTargetType returns CircularDiagram2D, which overrides the Diagram2D target of the base
	/// style, so a style built from this class is aimed at the circular diagram type.
	/// </summary>
	public class CircularDiagram2DStyle : Diagram2DStyle {
		override protected Type GetTargetType() { return typeof(CircularDiagram2D); }
		/// <summary>
		/// Bool pair for bitmap caching of series. The typed member and its _Source twin share
		/// CircularDiagram2D.AllowSeriesBitmapCachingProperty, so both write to one dependency
		/// property.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "AllowSeriesBitmapCaching")
		]
		[Category("Behavior")]
		public bool AllowSeriesBitmapCaching { get { return GetValue<bool>(CircularDiagram2D.AllowSeriesBitmapCachingProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.AllowSeriesBitmapCachingProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "AllowSeriesBitmapCaching")]
		[Category("Behavior")]
		public MarkupExtension AllowSeriesBitmapCaching_Source { get { return GetSource_(CircularDiagram2D.AllowSeriesBitmapCachingProperty); } set { SetSource(CircularDiagram2D.AllowSeriesBitmapCachingProperty, value); } }
		/// <summary>
		/// AxisItems is a hidden ObservableCollection&lt;object&gt;. Its setter hands a whole
		/// collection instance to SetValue, so a style supplies the entire collection rather than
		/// single items.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "AxisItems")
		]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public ObservableCollection<object> AxisItems { get { return GetValue<ObservableCollection<object>>(CircularDiagram2D.AxisItemsProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.AxisItemsProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "AxisItems")]
		public MarkupExtension AxisItems_Source { get { return GetSource_(CircularDiagram2D.AxisItemsProperty); } set { SetSource(CircularDiagram2D.AxisItemsProperty, value); } }
		/// <summary>
		/// Brush pair for the domain border. The _Source form lets a binding or resource reference
		/// provide the brush instead of a literal Brush object.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderBrush")
		]
		[Category("Brushes")]
		public Brush DomainBorderBrush { get { return GetValue<Brush>(CircularDiagram2D.DomainBorderBrushProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.DomainBorderBrushProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderBrush")]
		[Category("Brushes")]
		public MarkupExtension DomainBorderBrush_Source { get { return GetSource_(CircularDiagram2D.DomainBorderBrushProperty); } set { SetSource(CircularDiagram2D.DomainBorderBrushProperty, value); } }
		/// <summary>
		/// Hidden Geometry pair. Like DomainClipGeometry below, it stays out of designers and
		/// IntelliSense, yet it is still settable from code or XAML through the typed member or the
		/// MarkupExtension twin.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderGeometry")]
		public Geometry DomainBorderGeometry { get { return GetValue<Geometry>(CircularDiagram2D.DomainBorderGeometryProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.DomainBorderGeometryProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBorderGeometry")]
		public MarkupExtension DomainBorderGeometry_Source { get { return GetSource_(CircularDiagram2D.DomainBorderGeometryProperty); } set { SetSource(CircularDiagram2D.DomainBorderGeometryProperty, value); } }
		/// <summary>
		/// Fill brush for the diagram domain, grouped with DomainBorderBrush under "Brushes". Each
		/// is an independent dependency property, so setting one leaves the other untouched.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBrush")
		]
		[Category("Brushes")]
		public Brush DomainBrush { get { return GetValue<Brush>(CircularDiagram2D.DomainBrushProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.DomainBrushProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainBrush")]
		[Category("Brushes")]
		public MarkupExtension DomainBrush_Source { get { return GetSource_(CircularDiagram2D.DomainBrushProperty); } set { SetSource(CircularDiagram2D.DomainBrushProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainClipGeometry")]
		public Geometry DomainClipGeometry { get { return GetValue<Geometry>(CircularDiagram2D.DomainClipGeometryProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.DomainClipGeometryProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "DomainClipGeometry")]
		public MarkupExtension DomainClipGeometry_Source { get { return GetSource_(CircularDiagram2D.DomainClipGeometryProperty); } set { SetSource(CircularDiagram2D.DomainClipGeometryProperty, value); } }
		/// <summary>
		/// Elements is a second hidden ObservableCollection&lt;object&gt;, with the same
		/// whole-collection assignment rule as AxisItems. Its _Source twin accepts a markup
		/// extension in place of a collection.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "Elements")
		]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public ObservableCollection<object> Elements { get { return GetValue<ObservableCollection<object>>(CircularDiagram2D.ElementsProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.ElementsProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "Elements")]
		public MarkupExtension Elements_Source { get { return GetSource_(CircularDiagram2D.ElementsProperty); } set { SetSource(CircularDiagram2D.ElementsProperty, value); } }
		/// <summary>
		/// The int is forwarded to SetValue without any range check in this wrapper. Any limit on
		/// the minimum indent is up to the dependency property on CircularDiagram2D.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "LabelsResolveOverlappingMinIndent")
		]
		[Category("Behavior")]
		public int LabelsResolveOverlappingMinIndent { get { return GetValue<int>(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "LabelsResolveOverlappingMinIndent")]
		[Category("Behavior")]
		public MarkupExtension LabelsResolveOverlappingMinIndent_Source { get { return GetSource_(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty); } set { SetSource(CircularDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); } }
		/// <summary>
		/// Enum-typed pair for rotation direction. The getter asks GetValue for
		/// CircularDiagramRotationDirection, so the stored value is read back as that enum.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "RotationDirection")
		]
		[Category("Behavior")]
		public CircularDiagramRotationDirection RotationDirection { get { return GetValue<CircularDiagramRotationDirection>(CircularDiagram2D.RotationDirectionProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.RotationDirectionProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "RotationDirection")]
		[Category("Behavior")]
		public MarkupExtension RotationDirection_Source { get { return GetSource_(CircularDiagram2D.RotationDirectionProperty); } set { SetSource(CircularDiagram2D.RotationDirectionProperty, value); } }
		/// <summary>
		/// Unlike AxisItems and Elements, this hidden collection is typed as
		/// ObservableCollection&lt;SeriesLabelItem&gt;, so the typed setter accepts only
		/// collections of that item type.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "SeriesLabelItems")
		]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems { get { return GetValue<ObservableCollection<SeriesLabelItem>>(CircularDiagram2D.SeriesLabelItemsProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.SeriesLabelItemsProperty, value); } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "SeriesLabelItems")]
		public MarkupExtension SeriesLabelItems_Source { get { return GetSource_(CircularDiagram2D.SeriesLabelItemsProperty); } set { SetSource(CircularDiagram2D.SeriesLabelItemsProperty, value); } }
		/// <summary>
		/// Enum-typed pair for the circular shape, grouped under "Behavior". The typed member and
		/// its _Source twin target CircularDiagram2D.ShapeStyleProperty.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "ShapeStyle")
		]
		[Category("Behavior")]
		public CircularDiagramShapeStyle ShapeStyle { get { return GetValue<CircularDiagramShapeStyle>(CircularDiagram2D.ShapeStyleProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.ShapeStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "ShapeStyle")]
		[Category("Behavior")]
		public MarkupExtension ShapeStyle_Source { get { return GetSource_(CircularDiagram2D.ShapeStyleProperty); } set { SetSource(CircularDiagram2D.ShapeStyleProperty, value); } }
		/// <summary>
		/// StartAngle is a double passed through unchanged. This wrapper defines no unit and no
		/// normalisation, and it does not reject negative or very large values.
		/// </summary>
		[
		DXTypedStyleDescription(typeof(CircularDiagram2D), "StartAngle")
		]
		[Category("Behavior")]
		public double StartAngle { get { return GetValue<double>(CircularDiagram2D.StartAngleProperty, typeof(CircularDiagram2D)); } set { SetValue(CircularDiagram2D.StartAngleProperty, value); } }
		[DXTypedStyleDescription(typeof(CircularDiagram2D), "StartAngle")]
		[Category("Behavior")]
		public MarkupExtension StartAngle_Source { get { return GetSource_(CircularDiagram2D.StartAngleProperty); } set { SetSource(CircularDiagram2D.StartAngleProperty, value); } }
	}
	#endregion
}
