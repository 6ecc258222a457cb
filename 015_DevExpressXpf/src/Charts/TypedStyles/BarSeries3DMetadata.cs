/*
 * Exposes the BarSeries3D dependency properties BarWidth, Model and Transform as typed CLR
 * properties, through a style class and a trigger-extension class. Every getter and setter
 * forwards to the inherited GetValue/SetValue helpers, keyed by the matching BarSeries3D
 * dependency-property field, so neither class keeps fields of its own. The style class also pairs
 * each value with a MarkupExtension-typed _Source property. That property routes through
 * GetSource_/SetSource for the same key, so a markup extension can be given instead of a literal.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class BarSeries3DStyle : XYSeries3DStyle {
		/// <summary>
		/// Overrides the base XYSeries3DStyle target type with BarSeries3D, the same type every
		/// getter below passes to GetValue.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BarSeries3D); }
		
		/// <summary>
		/// The getter passes typeof(BarSeries3D) along with the property key; the setter passes
		/// only the key and the value.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "BarWidth")]
		public double BarWidth {
			get { return this.GetValue<double>(BarSeries3D.BarWidthProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.BarWidthProperty, value); }
		}
		/// <summary>
		/// Uses the same key as BarWidth, so the literal value and this source both address one
		/// dependency property; if the key changes, both accessors must change together.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "BarWidth")]
		public MarkupExtension BarWidth_Source {
			get { return this.GetSource_(BarSeries3D.BarWidthProperty); }
			set { this.SetSource(BarSeries3D.BarWidthProperty, value); }
		}
		
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Model")]
		public DevExpress.Xpf.Charts.Bar3DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Bar3DModel>(BarSeries3D.ModelProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.ModelProperty, value); }
		}
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Model")]
		public MarkupExtension Model_Source {
			get { return this.GetSource_(BarSeries3D.ModelProperty); }
			set { this.SetSource(BarSeries3D.ModelProperty, value); }
		}
		
		/// <summary>
		/// The "Layout" category only changes how property editors group this member, not how its
		/// value is stored or read.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Transform")]
		public System.Windows.Media.Media3D.Transform3D Transform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(BarSeries3D.TransformProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.TransformProperty, value); }
		}
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Transform")]
		public MarkupExtension Transform_Source {
			get { return this.GetSource_(BarSeries3D.TransformProperty); }
			set { this.SetSource(BarSeries3D.TransformProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart with the same three value properties on the same keys, but with no
	/// _Source forms, so only literal values can be assigned here.
	/// </summary>
	public class BarSeries3DTriggerExtension : XYSeries3DTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "BarWidth")]
		public double BarWidth {
			get { return this.GetValue<double>(BarSeries3D.BarWidthProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.BarWidthProperty, value); }
		}
		
		[System.ComponentModel.Category("Presentation")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Model")]
		public DevExpress.Xpf.Charts.Bar3DModel Model {
			get { return this.GetValue<DevExpress.Xpf.Charts.Bar3DModel>(BarSeries3D.ModelProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.ModelProperty, value); }
		}
		
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(BarSeries3D), "Transform")]
		public System.Windows.Media.Media3D.Transform3D Transform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(BarSeries3D.TransformProperty, typeof(BarSeries3D)); }
			set { this.SetValue(BarSeries3D.TransformProperty, value); }
		}
	}
}
