/*
 * Extends the popup typed style with two dependency properties specific to AccordionPopup, and
 * reports AccordionPopup as its target type. Each property comes as a pair. The plain property
 * reads through the inherited GetValue, with AccordionPopup as owner type, and writes through
 * SetValue. The _Source twin carries a MarkupExtension for the same dependency property through
 * GetSource_ and SetSource. All standard Popup properties come from PopupStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.Accordion;
using System.Windows.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles
{
  public class AccordionPopupStyle : PopupStyle
  {
    /// <summary>
    /// Overrides PopupStyle's answer of Popup so that this style describes the AccordionPopup
    /// subclass instead.
    /// </summary>
    protected override Type GetTargetType()
    {
      return typeof(AccordionPopup);
    }

    [DXTypedStyleDescription(typeof(AccordionPopup), "ActualContent")]
    public System.Windows.FrameworkElement ActualContent
    {
      get { return GetValue<System.Windows.FrameworkElement>(AccordionPopup.ActualContentProperty, typeof(AccordionPopup)); }
      set { SetValue(AccordionPopup.ActualContentProperty, value); }
    }
    /// <summary>
    /// Keyed on the same ActualContentProperty as the property above, so a style can give the
    /// content as a MarkupExtension rather than a FrameworkElement.
    /// </summary>
    [DXTypedStyleDescription(typeof(AccordionPopup), "ActualContent")]
    public MarkupExtension ActualContent_Source
    {
      get { return GetSource_(AccordionPopup.ActualContentProperty); }
      set { SetSource(AccordionPopup.ActualContentProperty, value); }
    }
    [DXTypedStyleDescription(typeof(AccordionPopup), "DefaultWidth")]
    public double DefaultWidth
    {
      get { return GetValue<double>(AccordionPopup.DefaultWidthProperty, typeof(AccordionPopup)); }
      set { SetValue(AccordionPopup.DefaultWidthProperty, value); }
    }
    [DXTypedStyleDescription(typeof(AccordionPopup), "DefaultWidth")]
    public MarkupExtension DefaultWidth_Source
    {
      get { return GetSource_(AccordionPopup.DefaultWidthProperty); }
      set { SetSource(AccordionPopup.DefaultWidthProperty, value); }
    }
  }
}
