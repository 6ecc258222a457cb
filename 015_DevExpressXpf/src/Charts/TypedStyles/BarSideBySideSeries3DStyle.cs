/*
 * Typed style class that reports BarSideBySideSeries3D as its target type and inherits every
 * property from BarSeries3DStyle.
 */
using System;
namespace DevExpress.Xpf.Charts.TypedStyles {
    using DevExpress.Xpf.TypedStyles;

    public class BarSideBySideSeries3DStyle : BarSeries3DStyle {
        protected override Type GetTargetType() { return typeof(BarSideBySideSeries3D); }
    }
}
