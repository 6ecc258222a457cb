/*
 * Declares the polar X-axis style, which reports PolarAxisX2D as its target type, and an empty
 * trigger extension.
 */
using DevExpress.Xpf.Charts;
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class PolarAxisX2DStyle : CircularAxisX2DStyle {
		protected override Type GetTargetType() {
			return typeof(PolarAxisX2D);
		}
	}
	public class PolarAxisX2DTriggerExtension : CircularAxisX2DTriggerExtension {
	}
}
