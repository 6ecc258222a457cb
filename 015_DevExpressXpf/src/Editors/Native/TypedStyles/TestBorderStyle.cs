/*
 * BorderStyle subclass whose GetTargetType override reports TestBorder; it adds no properties.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestBorderStyle : BorderStyle {
        protected override Type GetTargetType() {
            return typeof(TestBorder);
        }
    }
}
