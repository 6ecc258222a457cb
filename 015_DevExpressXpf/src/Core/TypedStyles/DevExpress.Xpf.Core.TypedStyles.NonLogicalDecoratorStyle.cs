/*
 * Style for NonLogicalDecorator. Unlike the decorator styles here, it derives from
 * FrameworkElementStyle instead of DecoratorStyle, and it only overrides the reported target type.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Documents.TypedStyles;
    using System.Windows.Media.Animation;
    using System.Windows.Media.Effects;
    using System.Windows.Media.TypedStyles;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class NonLogicalDecoratorStyle : FrameworkElementStyle {
        protected override System.Type GetTargetType() {
            return typeof(NonLogicalDecorator);
        }
    }
}
