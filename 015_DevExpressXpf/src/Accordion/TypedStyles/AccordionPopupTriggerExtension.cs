/*
 * Trigger-extension counterpart of AccordionPopupStyle. It adds the ActualContent and DefaultWidth
 * properties of AccordionPopup on top of the inherited Popup trigger properties. Each getter reads
 * through GetValue with AccordionPopup as owner type, and each setter writes through SetValue.
 * Unlike the style class, it has no _Source MarkupExtension variants.
 */
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.Accordion;
using System.Windows.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles
{
  public class AccordionPopupTriggerExtension : PopupTriggerExtension
  {
    [DXTypedStyleDescription(typeof(AccordionPopup), "ActualContent")]
    public System.Windows.FrameworkElement ActualContent
    {
      get { return GetValue<System.Windows.FrameworkElement>(AccordionPopup.ActualContentProperty, typeof(AccordionPopup)); }
      set { SetValue(AccordionPopup.ActualContentProperty, value); }
    }
    [DXTypedStyleDescription(typeof(AccordionPopup), "DefaultWidth")]
    public double DefaultWidth
    {
      get { return GetValue<double>(AccordionPopup.DefaultWidthProperty, typeof(AccordionPopup)); }
      set { SetValue(AccordionPopup.DefaultWidthProperty, value); }
    }
  }
}
