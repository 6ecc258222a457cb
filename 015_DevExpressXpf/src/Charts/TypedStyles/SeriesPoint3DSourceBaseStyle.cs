/*
 * Narrows the Chart3DSourceBase style to SeriesPoint3DSourceBase objects.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Utils;
using DevExpress.Xpf.Charts;
using System.Windows;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SeriesPoint3DSourceBaseStyle : Chart3DSourceBaseStyle {
		/// <summary>
		/// Supplies the target type; all other behaviour comes from the base style.
		/// </summary>
		protected override Type GetTargetType() { return typeof(SeriesPoint3DSourceBase); }
	}
}
