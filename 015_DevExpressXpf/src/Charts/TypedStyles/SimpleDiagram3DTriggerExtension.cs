/*
 * Trigger counterpart of SimpleDiagram3DStyle for the same two SimpleDiagram3D properties, with
 * only plain typed getters and setters. Unlike the style, it declares no _Source members taking a
 * MarkupExtension and no GetTargetType override.
 */
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SimpleDiagram3DTriggerExtension : Diagram3DTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "Dimension")]
		public int Dimension {
			get { return GetValue<int>(SimpleDiagram3D.DimensionProperty, typeof(SimpleDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram3D.DimensionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SimpleDiagram3D), "LayoutDirection")]
		[Category("Behavior")]
		public LayoutDirection LayoutDirection {
			get { return GetValue<LayoutDirection>(SimpleDiagram3D.LayoutDirectionProperty, typeof(SimpleDiagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.SimpleDiagram3D.LayoutDirectionProperty, value); }
		}
	}
}
