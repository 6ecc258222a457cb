/*
 * Reuses the ribbon control's typed style for the diagram ribbon; its only change is the target
 * type it reports.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.Ribbon.TypedStyles;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramRibbonControlStyle : DevExpress.Xpf.Ribbon.TypedStyles.RibbonControlStyle {
        
        /// <summary>
        /// Returning typeof(DiagramRibbonControl) is what ties this style to the diagram ribbon
        /// type.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DiagramRibbonControl);
        }
    }
}
