/*
 * Empty trigger extension placed between DiagramItemTriggerExtension and
 * DiagramContainerBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class BaseDiagramContainerTriggerExtension : DiagramItemTriggerExtension {
    }
}
