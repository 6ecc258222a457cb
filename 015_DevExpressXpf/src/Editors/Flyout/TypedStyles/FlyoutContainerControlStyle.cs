/*
 * Content-control style whose GetTargetType override reports FlyoutContainerControl; it declares
 * no properties of its own.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Flyout.TypedStyles {
    public class FlyoutContainerControlStyle : ContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(FlyoutContainerControl);
        }
    }
}
