/*
 * Trigger extension for NonLogicalDecorator that adds nothing to FrameworkElementTriggerExtension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class NonLogicalDecoratorTriggerExtension : FrameworkElementTriggerExtension {
    }
}
