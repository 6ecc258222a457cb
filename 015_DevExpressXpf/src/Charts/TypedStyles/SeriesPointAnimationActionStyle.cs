/*
 * Style base for series point animation actions that declares no properties of its own and only
 * names SeriesPointAnimationAction as its target.
 */
using System;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointAnimationActionStyle : ChartElementStyle {
        protected override Type GetTargetType() { return typeof(SeriesPointAnimationAction); }
    }
}
