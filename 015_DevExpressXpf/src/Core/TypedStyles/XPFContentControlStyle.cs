/*
 * Typed content-control style; the GetTargetType override reports XPFContentControl as the type it
 * styles.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
    public class XPFContentControlStyle : ContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(XPFContentControl);
        }
    }
}
