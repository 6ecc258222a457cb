/*
 * Accordion-namespace subclass of FlyoutControlTriggerExtension that adds no members and inherits
 * every flyout trigger property unchanged.
 */
using System.Windows;
using DevExpress.Xpf.Editors.Flyout.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles
{
  public class AccordionFlyoutControlTriggerExtension : FlyoutControlTriggerExtension
  {
  }
}
