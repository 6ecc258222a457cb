/*
 * Typed style whose target is SimpleDiagram3D, wrapping its Dimension and LayoutDirection
 * properties. Each property appears twice: a typed member routed through GetValue<T> and SetValue,
 * and a _Source member that moves a MarkupExtension for the same identifier through GetSource_ and
 * SetSource.
 */
using System;
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Media.Media3D;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SimpleDiagram3DStyle : Diagram3DStyle {
		/// <summary>
		/// Returns SimpleDiagram3D, the same type that every getter below passes to GetValue, so
		/// the target and the accessors agree.
		/// </summary>
		protected override Type GetTargetType() { return typeof(SimpleDiagram3D); }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "Dimension")]
		public int Dimension {
			get { return GetValue<int>(SimpleDiagram3D.DimensionProperty, typeof(SimpleDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram3D.DimensionProperty, value); }
		}
		/// <summary>
		/// Shares its identifier and description name with Dimension. The two members are
		/// alternative routes to one property, one taking a plain int and the other an extension.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "Dimension")]
		public MarkupExtension Dimension_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.SimpleDiagram3D.DimensionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.SimpleDiagram3D.DimensionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "LayoutDirection")]
		[Category("Behavior")]
		public LayoutDirection LayoutDirection {
			get { return GetValue<LayoutDirection>(SimpleDiagram3D.LayoutDirectionProperty, typeof(SimpleDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram3D.LayoutDirectionProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "LayoutDirection")]
		public MarkupExtension LayoutDirection_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.SimpleDiagram3D.LayoutDirectionProperty); }
			set { SetSource(DevExpress.Xpf.Charts.SimpleDiagram3D.LayoutDirectionProperty, value); }
		}
	}
}
