/*
 * Subclass of FlyoutBaseTriggerExtension in the public flyout namespace that adds no members of
 * its own.
 */
using DevExpress.Xpf.Editors.Flyout.Native.TypedStyles;
namespace DevExpress.Xpf.Editors.Flyout.TypedStyles
{
  public class FlyoutControlTriggerExtension : FlyoutBaseTriggerExtension
  {
  }
}
