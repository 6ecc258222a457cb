/*
 * UserControlStyle subclass whose GetTargetType override reports TestInplaceContainer; it declares
 * nothing else.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Native.TypedStyles {
    public class TestInplaceContainerStyle : UserControlStyle {
        protected override Type GetTargetType() {
            return typeof(TestInplaceContainer);
        }
    }
}
