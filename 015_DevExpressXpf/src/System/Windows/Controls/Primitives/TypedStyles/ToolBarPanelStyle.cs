/*
 * Typed ToolBarPanel style reusing every StackPanel style property, changing only the reported
 * target type; its trigger extension adds nothing.
 */
using System;
namespace System.Windows.Controls.Primitives.TypedStyles {
    public class ToolBarPanelStyle : System.Windows.Controls.TypedStyles.StackPanelStyle {
        protected override Type GetTargetType() { return typeof(ToolBarPanel); }
    }
    public class ToolBarPanelTriggerExtension : System.Windows.Controls.TypedStyles.StackPanelTriggerExtension { }
}
