/*
 * Wraps the standard WPF Popup dependency properties as typed CLR properties for a typed style, on
 * top of the FrameworkElement properties inherited from FrameworkElementStyle. Each Popup property
 * appears twice. The plain property reads through GetValue with Popup as owner type and writes
 * through SetValue. The matching _Source property routes a MarkupExtension for the same dependency
 * property through GetSource_ and SetSource. Category and Description attributes carry designer
 * text for each pair. GetTargetType names Popup as the styled type, and AccordionPopupStyle
 * overrides it to narrow that target.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.TypedStyles;
namespace System.Windows.Controls.Primitives.TypedStyles
{
  public class PopupStyle : FrameworkElementStyle
  {
    /// <summary>
    /// Returns the control type this style describes. Derived styles such as AccordionPopupStyle
    /// override it to return a Popup subclass.
    /// </summary>
    protected override Type GetTargetType()
    {
      return typeof(Popup);
    }

    /// <summary>
    /// Unlike the other pairs, AllowsTransparency has only a Description and no Category attribute,
    /// so property grids list it as uncategorized.
    /// </summary>
    [Description(@"Gets or sets a value that indicates whether a ""System.Windows.Controls.Primitives.Popup""  control can contain transparent content.  ")]
    public bool AllowsTransparency
    {
      get { return GetValue<bool>(Popup.AllowsTransparencyProperty, typeof(Popup)); }
      set { SetValue(Popup.AllowsTransparencyProperty, value); }
    }
    /// <summary>
    /// Keyed on the same dependency property as its plain twin, which lets a style supply this
    /// setting either as a literal bool or as a MarkupExtension.
    /// </summary>
    [Description(@"Gets or sets a value that indicates whether a ""System.Windows.Controls.Primitives.Popup""  control can contain transparent content.  ")]
    public MarkupExtension AllowsTransparency_Source
    {
      get { return GetSource_(Popup.AllowsTransparencyProperty); }
      set { SetSource(Popup.AllowsTransparencyProperty, value); }
    }

    /// <summary>
    /// Typed UIElement to match Popup.Child, which holds a single element as the popup's content.
    /// </summary>
    [Category(@"Content")]
    [Description(@"Gets or sets the content of the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public UIElement Child
    {
      get { return GetValue<UIElement>(Popup.ChildProperty, typeof(Popup)); }
      set { SetValue(Popup.ChildProperty, value); }
    }
    [Category(@"Content")]
    [Description(@"Gets or sets the content of the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public MarkupExtension Child_Source
    {
      get { return GetSource_(Popup.ChildProperty); }
      set { SetSource(Popup.ChildProperty, value); }
    }

    /// <summary>
    /// Takes a CustomPopupPlacementCallback delegate, which WPF consults only when Placement is
    /// PlacementMode.Custom.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets a delegate handler method that positions the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public CustomPopupPlacementCallback CustomPopupPlacementCallback
    {
      get { return GetValue<CustomPopupPlacementCallback>(Popup.CustomPopupPlacementCallbackProperty, typeof(Popup)); }
      set { SetValue(Popup.CustomPopupPlacementCallbackProperty, value); }
    }
    [Description(@"Gets or sets a delegate handler method that positions the ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    [Category(@"Layout")]
    public MarkupExtension CustomPopupPlacementCallback_Source
    {
      get { return GetSource_(Popup.CustomPopupPlacementCallbackProperty); }
      set { SetSource(Popup.CustomPopupPlacementCallbackProperty, value); }
    }

    /// <summary>
    /// Offsets are doubles in device-independent units, applied relative to the position that
    /// Placement chooses.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
    public double HorizontalOffset
    {
      get { return GetValue<double>(Popup.HorizontalOffsetProperty, typeof(Popup)); }
      set { SetValue(Popup.HorizontalOffsetProperty, value); }
    }
    [Description(@"Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
    [Category(@"Layout")]
    public MarkupExtension HorizontalOffset_Source
    {
      get { return GetSource_(Popup.HorizontalOffsetProperty); }
      set { SetSource(Popup.HorizontalOffsetProperty, value); }
    }

    /// <summary>
    /// IsOpen and PopupAnimation are the two pairs grouped under Appearance by their Category
    /// attribute.
    /// </summary>
    [Category(@"Appearance")]
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  is visible.  ")]
    public bool IsOpen
    {
      get { return GetValue<bool>(Popup.IsOpenProperty, typeof(Popup)); }
      set { SetValue(Popup.IsOpenProperty, value); }
    }
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  is visible.  ")]
    [Category(@"Appearance")]
    public MarkupExtension IsOpen_Source
    {
      get { return GetSource_(Popup.IsOpenProperty); }
      set { SetSource(Popup.IsOpenProperty, value); }
    }

    /// <summary>
    /// PlacementMode is the WPF placement enum. For example, Bottom positions the popup below
    /// PlacementTarget, or below PlacementRectangle when one is set.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the orientation of the ""System.Windows.Controls.Primitives.Popup""  control when the control opens, and specifies the behavior of the ""System.Windows.Controls.Primitives.Popup""  control when it overlaps screen boundaries.  ")]
    public PlacementMode Placement
    {
      get { return GetValue<PlacementMode>(Popup.PlacementProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementProperty, value); }
    }
    [Description(@"Gets or sets the orientation of the ""System.Windows.Controls.Primitives.Popup""  control when the control opens, and specifies the behavior of the ""System.Windows.Controls.Primitives.Popup""  control when it overlaps screen boundaries.  ")]
    [Category(@"Layout")]
    public MarkupExtension Placement_Source
    {
      get { return GetSource_(Popup.PlacementProperty); }
      set { SetSource(Popup.PlacementProperty, value); }
    }

    /// <summary>
    /// WPF interprets PlacementRectangle relative to PlacementTarget.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the rectangle relative to which the ""System.Windows.Controls.Primitives.Popup""  control is positioned when it opens.  ")]
    public Rect PlacementRectangle
    {
      get { return GetValue<Rect>(Popup.PlacementRectangleProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementRectangleProperty, value); }
    }
    [Description(@"Gets or sets the rectangle relative to which the ""System.Windows.Controls.Primitives.Popup""  control is positioned when it opens.  ")]
    [Category(@"Layout")]
    public MarkupExtension PlacementRectangle_Source
    {
      get { return GetSource_(Popup.PlacementRectangleProperty); }
      set { SetSource(Popup.PlacementRectangleProperty, value); }
    }

    /// <summary>
    /// Typed as UIElement, so any UIElement can serve as the anchor for placement.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the element relative to which the ""System.Windows.Controls.Primitives.Popup""  is positioned when it opens.  ")]
    public UIElement PlacementTarget
    {
      get { return GetValue<UIElement>(Popup.PlacementTargetProperty, typeof(Popup)); }
      set { SetValue(Popup.PlacementTargetProperty, value); }
    }
    [Description(@"Gets or sets the element relative to which the ""System.Windows.Controls.Primitives.Popup""  is positioned when it opens.  ")]
    [Category(@"Layout")]
    public MarkupExtension PlacementTarget_Source
    {
      get { return GetSource_(Popup.PlacementTargetProperty); }
      set { SetSource(Popup.PlacementTargetProperty, value); }
    }

    /// <summary>
    /// PopupAnimation is the WPF enum with None, Fade, Slide and Scroll, and WPF plays it only when
    /// AllowsTransparency is true.
    /// </summary>
    [Category(@"Appearance")]
    [Description(@"Gets or sets an animation for the opening and closing of a ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    public PopupAnimation PopupAnimation
    {
      get { return GetValue<PopupAnimation>(Popup.PopupAnimationProperty, typeof(Popup)); }
      set { SetValue(Popup.PopupAnimationProperty, value); }
    }
    [Description(@"Gets or sets an animation for the opening and closing of a ""System.Windows.Controls.Primitives.Popup""  control.  ")]
    [Category(@"Appearance")]
    public MarkupExtension PopupAnimation_Source
    {
      get { return GetSource_(Popup.PopupAnimationProperty); }
      set { SetSource(Popup.PopupAnimationProperty, value); }
    }

    /// <summary>
    /// StaysOpen is the only pair in the Behavior category.
    /// </summary>
    [Category(@"Behavior")]
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  control closes when the control is no longer in focus.  ")]
    public bool StaysOpen
    {
      get { return GetValue<bool>(Popup.StaysOpenProperty, typeof(Popup)); }
      set { SetValue(Popup.StaysOpenProperty, value); }
    }
    [Category(@"Behavior")]
    [Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.Primitives.Popup""  control closes when the control is no longer in focus.  ")]
    public MarkupExtension StaysOpen_Source
    {
      get { return GetSource_(Popup.StaysOpenProperty); }
      set { SetSource(Popup.StaysOpenProperty, value); }
    }

    /// <summary>
    /// Vertical counterpart of HorizontalOffset: a double pair keyed on
    /// Popup.VerticalOffsetProperty.
    /// </summary>
    [Category(@"Layout")]
    [Description(@"Gets or sets the vertical distance between the target origin and the popup alignment point.  ")]
    public double VerticalOffset
    {
      get { return GetValue<double>(Popup.VerticalOffsetProperty, typeof(Popup)); }
      set { SetValue(Popup.VerticalOffsetProperty, value); }
    }
    /// <summary>
    /// This is the last pair in the class. Every plain property here has a _Source twin, while
    /// HasDropShadow, which PopupTriggerExtension exposes, appears in neither form.
    /// </summary>
    [Description(@"Gets or sets the vertical distance between the target origin and the popup alignment point.  ")]
    [Category(@"Layout")]
    public MarkupExtension VerticalOffset_Source
    {
      get { return GetSource_(Popup.VerticalOffsetProperty); }
      set { SetSource(Popup.VerticalOffsetProperty, value); }
    }
  }
}
