/*
 * Typed style for VectorLayer that adds the layer's appearance, data and title properties to the
 * vector-layer members it inherits. Each property reads through GetValue<T> with a VectorLayer
 * dependency property and VectorLayer as the owner type, and writes through SetValue with the same
 * dependency property. Each also has a _Source twin that holds a MarkupExtension for that property
 * through GetSource_ and SetSource. Shape appearance comes in three parallel sets, normal,
 * highlighted and selected, each with a fill brush, a stroke brush and a StrokeStyle.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Markup;

namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Inherits every VectorLayerBaseStyle member, so selection, highlighting and tooltip settings
	/// can be set on the same style as the shape appearance below.
	/// </summary>
	public class VectorLayerStyle : VectorLayerBaseStyle {
		/// <summary>
		/// Replaces the inherited VectorLayerBase target with VectorLayer, while the inherited
		/// members keep passing VectorLayerBase as their owner type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(VectorLayer);
		}
		/// <summary>
		/// Colorizer is typed as MapColorizer and sits in the Appearance category alongside the
		/// brushes. The style stores it on ColorizerProperty without combining it with ShapeFill.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "Colorizer")]
		[System.ComponentModel.Category("Appearance")]
		public MapColorizer Colorizer {
			get { return this.GetValue<MapColorizer>(VectorLayer.ColorizerProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.ColorizerProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "Colorizer")]
		public System.Windows.Markup.MarkupExtension Colorizer_Source {
			get { return GetSource_(VectorLayer.ColorizerProperty); } 
			set { SetSource(VectorLayer.ColorizerProperty, value); } 
		}
		
		/// <summary>
		/// Typed as MapDataAdapterBase, so any adapter derived from that base can be assigned. It
		/// is grouped under Data rather than Appearance.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "Data")]
		[System.ComponentModel.Category("Data")]
		public MapDataAdapterBase Data {
			get { return this.GetValue<MapDataAdapterBase>(VectorLayer.DataProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.DataProperty, value); }
		}
		
		/// <summary>
		/// Lets the data adapter come from a MarkupExtension, such as a resource reference, through
		/// the same DataProperty as the typed member.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "Data")]
		[System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension Data_Source {
			get { return GetSource_(VectorLayer.DataProperty); } 
			set { SetSource(VectorLayer.DataProperty, value); } 
		}
		
		/// <summary>
		/// The highlighted set of shape appearance: a fill brush, a stroke brush and a StrokeStyle,
		/// each with its own dependency property and _Source twin.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeFill")]
		public System.Windows.Media.Brush HighlightShapeFill {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.HighlightShapeFillProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.HighlightShapeFillProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeFill")]
		public System.Windows.Markup.MarkupExtension HighlightShapeFill_Source {
			get { return GetSource_(VectorLayer.HighlightShapeFillProperty); } 
			set { SetSource(VectorLayer.HighlightShapeFillProperty, value); } 
		}
		
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStroke")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush HighlightShapeStroke {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.HighlightShapeStrokeProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.HighlightShapeStrokeProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStroke")]
		public System.Windows.Markup.MarkupExtension HighlightShapeStroke_Source {
			get { return GetSource_(VectorLayer.HighlightShapeStrokeProperty); } 
			set { SetSource(VectorLayer.HighlightShapeStrokeProperty, value); } 
		}
		
		/// <summary>
		/// StrokeStyle is a separate type from the Brush members, so the stroke's look and its
		/// color are set independently on two dependency properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStrokeStyle")]
		[System.ComponentModel.Category("Appearance")]
		public StrokeStyle HighlightShapeStrokeStyle {
			get { return this.GetValue<StrokeStyle>(VectorLayer.HighlightShapeStrokeStyleProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.HighlightShapeStrokeStyleProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStrokeStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension HighlightShapeStrokeStyle_Source {
			get { return GetSource_(VectorLayer.HighlightShapeStrokeStyleProperty); } 
			set { SetSource(VectorLayer.HighlightShapeStrokeStyleProperty, value); } 
		}
		
		/// <summary>
		/// The selected set mirrors the highlighted set member for member, with its own fill,
		/// stroke and StrokeStyle properties.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeFill")]
		public System.Windows.Media.Brush SelectedShapeFill {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.SelectedShapeFillProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.SelectedShapeFillProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeFill")]
		public System.Windows.Markup.MarkupExtension SelectedShapeFill_Source {
			get { return GetSource_(VectorLayer.SelectedShapeFillProperty); } 
			set { SetSource(VectorLayer.SelectedShapeFillProperty, value); } 
		}
		
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStroke")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush SelectedShapeStroke {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.SelectedShapeStrokeProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.SelectedShapeStrokeProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStroke")]
		public System.Windows.Markup.MarkupExtension SelectedShapeStroke_Source {
			get { return GetSource_(VectorLayer.SelectedShapeStrokeProperty); } 
			set { SetSource(VectorLayer.SelectedShapeStrokeProperty, value); } 
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStrokeStyle")]
		public StrokeStyle SelectedShapeStrokeStyle {
			get { return this.GetValue<StrokeStyle>(VectorLayer.SelectedShapeStrokeStyleProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.SelectedShapeStrokeStyleProperty, value); }
		}
		
		/// <summary>
		/// Same _Source pattern for the selected StrokeStyle, stored against
		/// SelectedShapeStrokeStyleProperty.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStrokeStyle")]
		public System.Windows.Markup.MarkupExtension SelectedShapeStrokeStyle_Source {
			get { return GetSource_(VectorLayer.SelectedShapeStrokeStyleProperty); } 
			set { SetSource(VectorLayer.SelectedShapeStrokeStyleProperty, value); } 
		}
		
		/// <summary>
		/// The normal, unhighlighted and unselected set: the base fill, stroke and StrokeStyle of
		/// shapes on the layer.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeFill")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush ShapeFill {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.ShapeFillProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.ShapeFillProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeFill")]
		public System.Windows.Markup.MarkupExtension ShapeFill_Source {
			get { return GetSource_(VectorLayer.ShapeFillProperty); } 
			set { SetSource(VectorLayer.ShapeFillProperty, value); } 
		}
		
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStroke")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush ShapeStroke {
			get { return this.GetValue<System.Windows.Media.Brush>(VectorLayer.ShapeStrokeProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.ShapeStrokeProperty, value); }
		}
		
		[System.ComponentModel.Category("Appearance")]
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStroke")]
		public System.Windows.Markup.MarkupExtension ShapeStroke_Source {
			get { return GetSource_(VectorLayer.ShapeStrokeProperty); } 
			set { SetSource(VectorLayer.ShapeStrokeProperty, value); } 
		}
		
		/// <summary>
		/// Completes the normal set. Like the highlighted and selected variants, it is typed as
		/// StrokeStyle rather than Brush.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStrokeStyle")]
		[System.ComponentModel.Category("Appearance")]
		public StrokeStyle ShapeStrokeStyle {
			get { return this.GetValue<StrokeStyle>(VectorLayer.ShapeStrokeStyleProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.ShapeStrokeStyleProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStrokeStyle")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension ShapeStrokeStyle_Source {
			get { return GetSource_(VectorLayer.ShapeStrokeStyleProperty); } 
			set { SetSource(VectorLayer.ShapeStrokeStyleProperty, value); } 
		}
		
		/// <summary>
		/// The only member here in the Presentation category. It takes a ShapeTitleOptions object
		/// and forwards it unchanged to ShapeTitleOptionsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeTitleOptions")]
		[System.ComponentModel.Category("Presentation")]
		public ShapeTitleOptions ShapeTitleOptions {
			get { return this.GetValue<ShapeTitleOptions>(VectorLayer.ShapeTitleOptionsProperty, typeof(VectorLayer)); }
			set { SetValue(VectorLayer.ShapeTitleOptionsProperty, value); }
		}
		
		/// <summary>
		/// Last _Source twin, which supplies the title options through a MarkupExtension on the
		/// same dependency property.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeTitleOptions")]
		public System.Windows.Markup.MarkupExtension ShapeTitleOptions_Source {
			get { return GetSource_(VectorLayer.ShapeTitleOptionsProperty); } 
			set { SetSource(VectorLayer.ShapeTitleOptionsProperty, value); } 
		}
		
	}
}
