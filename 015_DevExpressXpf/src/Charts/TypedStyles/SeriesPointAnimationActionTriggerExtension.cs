/*
 * Trigger extension for series point animation actions that declares no members and inherits
 * everything from ChartElementTriggerExtension.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class SeriesPointAnimationActionTriggerExtension : ChartElementTriggerExtension {
    }

}
