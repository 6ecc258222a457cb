/*
 * Exposes Model, LabelPosition and Transform for MarkerSeries3D through a style class and a
 * trigger-extension class, which the bubble and point 3D classes derive from. Each property
 * forwards to GetValue/SetValue keyed by the MarkerSeries3D dependency-property field, and the
 * style adds a MarkupExtension _Source accessor for each one. Derived classes inherit these
 * members, so changing a key or a type here also changes what those classes expose.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class MarkerSeries3DStyle : XYSeries3DStyle {
		/// <summary>
		/// Target type for a style aimed directly at MarkerSeries3D; BubbleSeries3DStyle and
		/// PointSeries3DStyle override it again with their own series types.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(MarkerSeries3D); }
		
		/// <summary>
		/// Model is typed Marker3DModel here, while BarSeries3DStyle uses Bar3DModel. Both classes
		/// derive separately from XYSeries3DStyle, so the two Model properties never meet in one
		/// class.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Model")]
		public DevExpress.Xpf.Charts.Marker3DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Marker3DModel>(MarkerSeries3D.ModelProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.ModelProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Model")]
		public MarkupExtension Model_Source {
			get { return this.GetSource_(MarkerSeries3D.ModelProperty); }
			set { this.SetSource(MarkerSeries3D.ModelProperty, value); }
		}
		
		/// <summary>
		/// LabelPosition here takes Marker3DLabelPosition, a different enum from the
		/// Bar2DLabelPosition used by the side-by-side bar classes.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "LabelPosition")]
		public DevExpress.Xpf.Charts.Marker3DLabelPosition LabelPosition {
			get { return this.GetValue<DevExpress.Xpf.Charts.Marker3DLabelPosition>(MarkerSeries3D.LabelPositionProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.LabelPositionProperty, value); }
		}
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "LabelPosition")]
		public MarkupExtension LabelPosition_Source {
			get { return this.GetSource_(MarkerSeries3D.LabelPositionProperty); }
			set { this.SetSource(MarkerSeries3D.LabelPositionProperty, value); }
		}
		
		/// <summary>
		/// Keyed on MarkerSeries3D.TransformProperty rather than the bar-series field, even though
		/// the CLR type is the same Transform3D.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Transform")]
		public System.Windows.Media.Media3D.Transform3D Transform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(MarkerSeries3D.TransformProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.TransformProperty, value); }
		}
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Transform")]
		public MarkupExtension Transform_Source {
			get { return this.GetSource_(MarkerSeries3D.TransformProperty); }
			set { this.SetSource(MarkerSeries3D.TransformProperty, value); }
		}
	}
	/// <summary>
	/// Trigger version with the same three keys and no _Source accessors;
	/// BubbleSeries3DTriggerExtension and PointSeries3DTriggerExtension derive from it.
	/// </summary>
	public class MarkerSeries3DTriggerExtension : XYSeries3DTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Model")]
		public DevExpress.Xpf.Charts.Marker3DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Marker3DModel>(MarkerSeries3D.ModelProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.ModelProperty, value); }
		}
		
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "LabelPosition")]
		public DevExpress.Xpf.Charts.Marker3DLabelPosition LabelPosition {
			get { return this.GetValue<DevExpress.Xpf.Charts.Marker3DLabelPosition>(MarkerSeries3D.LabelPositionProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.LabelPositionProperty, value); }
		}
		
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(MarkerSeries3D), "Transform")]
		public System.Windows.Media.Media3D.Transform3D Transform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(MarkerSeries3D.TransformProperty, typeof(MarkerSeries3D)); }
			set { this.SetValue(MarkerSeries3D.TransformProperty, value); }
		}
	}
}
