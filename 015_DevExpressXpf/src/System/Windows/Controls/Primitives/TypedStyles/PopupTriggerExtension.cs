/*
 * Exposes the same WPF Popup dependency properties as PopupStyle, but for trigger extensions,
 * layered over the inherited FrameworkElement trigger properties. Each getter calls the inherited
 * GetValue with the Popup dependency property and Popup as owner type. Each setter hands the value
 * to SetValue under that same property. Unlike PopupStyle, it has no _Source MarkupExtension twins
 * and no GetTargetType override, and it adds HasDropShadow at the end.
 * AccordionPopupTriggerExtension derives from this class.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.TypedStyles;
namespace System.Windows.Controls.Primitives.TypedStyles
{
  public class PopupTriggerExtension : FrameworkElementTriggerExtension
  {
    /// <summary>
    /// AllowsTransparency carries only a Description, with no Category attribute.
    /// </summary>
    [Description(@"Gets or sets a value that indicates whether a ""System.Windows.Controls.Primitives.Popup""  control can contain transparent content.  ")]
    public bool AllowsTransparency
    {
      get { return GetValue<bool>(Popup.AllowsTransparencyProperty, typeof(Popup)); }
      set { SetValue(Popup.AllowsTransparencyProperty, value); }
    }

    /// <summary>
    /// Holds a single UIElement as the popup's content.
    /// </summary>
    [Category(@"Content")]
    [Description(@"Gets or sets the content of the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public UIElement Child
    {
      get { return GetValue<UIElement>(Popup.ChildProperty, typeof(Popup)); }
      set { SetValue(Popup.ChildProperty, value); }
    }

    /// <summary>
    /// Delegate-typed property whose callback WPF uses only when Placement is PlacementMode.Custom.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets a delegate handler method that positions the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public CustomPopupPlacementCallback CustomPopupPlacementCallback
    {
      get { return GetValue<CustomPopupPlacementCallback>(Popup.CustomPopupPlacementCallbackProperty, typeof(Popup)); }
      set { SetValue(Popup.CustomPopupPlacementCallbackProperty, value); }
    }

    /// <summary>
    /// Offsets are doubles in device-independent units, applied after Placement has positioned the
    /// popup.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
    public double HorizontalOffset
    {
      get { return GetValue<double>(Popup.HorizontalOffsetProperty, typeof(Popup)); }
      set { SetValue(Popup.HorizontalOffsetProperty, value); }
    }

    [Category(@"Appearance")]
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  is visible.  ")]
    public bool IsOpen
    {
      get { return GetValue<bool>(Popup.IsOpenProperty, typeof(Popup)); }
      set { SetValue(Popup.IsOpenProperty, value); }
    }

    /// <summary>
    /// PlacementMode value, which works together with PlacementTarget and PlacementRectangle below
    /// to locate the popup.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the orientation of the ""System.Windows.Controls.Primitives.Popup""  control when the control opens, and specifies the behavior of the ""System.Windows.Controls.Primitives.Popup""  control when it overlaps screen boundaries.  ")]
    public PlacementMode Placement
    {
      get { return GetValue<PlacementMode>(Popup.PlacementProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementProperty, value); }
    }

    [Category(@"Layout")]
    [Description(@"Gets or sets the rectangle relative to which the ""System.Windows.Controls.Primitives.Popup""  control is positioned when it opens.  ")]
    public Rect PlacementRectangle
    {
      get { return GetValue<Rect>(Popup.PlacementRectangleProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementRectangleProperty, value); }
    }

    /// <summary>
    /// UIElement reference that serves as the anchor for Placement and PlacementRectangle.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the element relative to which the ""System.Windows.Controls.Primitives.Popup""  is positioned when it opens.  ")]
    public UIElement PlacementTarget
    {
      get { return GetValue<UIElement>(Popup.PlacementTargetProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementTargetProperty, value); }
    }

    /// <summary>
    /// WPF plays the chosen PopupAnimation only when AllowsTransparency is true.
    /// </summary>
    [Category(@"Appearance")]
    [Description(@"Gets or sets an animation for the opening and closing of a ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public PopupAnimation PopupAnimation
    {
      get { return GetValue<PopupAnimation>(Popup.PopupAnimationProperty, typeof(Popup)); }
      set { SetValue(Popup.PopupAnimationProperty, value); }
    }

    /// <summary>
    /// StaysOpen is the only member grouped under Behavior.
    /// </summary>
    [Category(@"Behavior")]
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  control closes when the control is no longer in focus.  ")]
    public bool StaysOpen
    {
      get { return GetValue<bool>(Popup.StaysOpenProperty, typeof(Popup)); }
      set { SetValue(Popup.StaysOpenProperty, value); }
    }

    /// <summary>
    /// Vertical counterpart of HorizontalOffset, keyed on Popup.VerticalOffsetProperty.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the vertical distance between the target origin and the popup alignment point.  ")]
    public double VerticalOffset
    {
      get { return GetValue<double>(Popup.VerticalOffsetProperty, typeof(Popup)); }
      set { SetValue(Popup.VerticalOffsetProperty, value); }
    }

    /// <summary>
    /// HasDropShadow appears only in this class and not in PopupStyle, and it has no Category
    /// attribute. Its setter forwards to SetValue like the other properties.
    /// </summary>
    [Description(@"Gets a value that indicates whether a ""System.Windows.Controls.Primitives.Popup""  is displayed with a drop shadow effect.  ")]
    public bool HasDropShadow
    {
      get { return GetValue<bool>(Popup.HasDropShadowProperty, typeof(Popup)); }
      set { SetValue(Popup.HasDropShadowProperty, value); }
    }
  }
}
