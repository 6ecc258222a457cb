/*
 * Exposes the FlyoutBase dependency properties as typed CLR properties for trigger extensions,
 * layered over the content-control trigger properties it inherits. Every getter calls the
 * inherited GetValue with the matching FlyoutBase dependency property and FlyoutBase as owner
 * type. Every setter passes the value to SetValue under that same property, so each name, CLR type
 * and key stays aligned with FlyoutBase. The DXTypedStyleDescription attribute on each member
 * names FlyoutBase and the property it maps. FlyoutControlTriggerExtension and
 * AccordionFlyoutControlTriggerExtension inherit these members without adding any.
 */
using System.ComponentModel;
using System.Windows;
using DevExpress.Xpf.Editors.Flyout;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.Flyout.Native.TypedStyles
{
  public class FlyoutBaseTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension
  {
    /// <summary>
    /// The type argument given to GetValue sets the CLR type the getter returns, which here is
    /// bool, the same as the property's declared type.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "AllowMoveAnimation")]
    public bool AllowMoveAnimation
    {
      get
      {
        return GetValue<bool>(FlyoutBase.AllowMoveAnimationProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.AllowMoveAnimationProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "AllowOutOfScreen")]
    public bool AllowOutOfScreen
    {
      get
      {
        return GetValue<bool>(FlyoutBase.AllowOutOfScreenProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.AllowOutOfScreenProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "AlwaysOnTop")]
    public bool AlwaysOnTop
    {
      get
      {
        return GetValue<bool>(FlyoutBase.AlwaysOnTopProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.AlwaysOnTopProperty, value);
      }
    }
    /// <summary>
    /// Typed as Duration, the WPF struct that can also hold Automatic or Forever instead of a fixed
    /// TimeSpan.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "AnimationDuration")]
    public Duration AnimationDuration
    {
      get
      {
        return GetValue<Duration>(FlyoutBase.AnimationDurationProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.AnimationDurationProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "CloseOnInactiveWindowMouseLeave")]
    public bool CloseOnInactiveWindowMouseLeave
    {
      get
      {
        return GetValue<bool>(FlyoutBase.CloseOnInactiveWindowMouseLeaveProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.CloseOnInactiveWindowMouseLeaveProperty, value);
      }
    }
    /// <summary>
    /// Takes a whole Style instance rather than a scalar, and the getter returns it typed as
    /// System.Windows.Style.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "ContainerStyle")]
    public System.Windows.Style ContainerStyle
    {
      get
      {
        return GetValue<System.Windows.Style>(FlyoutBase.ContainerStyleProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.ContainerStyleProperty, value);
      }
    }
    /// <summary>
    /// HorizontalOffset and VerticalOffset share their names with the Popup offsets but are keyed
    /// on FlyoutBase properties, not on the Popup ones.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "HorizontalOffset")]
    public double HorizontalOffset
    {
      get
      {
        return GetValue<double>(FlyoutBase.HorizontalOffsetProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.HorizontalOffsetProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "IsOpen")]
    public bool IsOpen
    {
      get
      {
        return GetValue<bool>(FlyoutBase.IsOpenProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.IsOpenProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "OpenOnHover")]
    public bool OpenOnHover
    {
      get
      {
        return GetValue<bool>(FlyoutBase.OpenOnHoverProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.OpenOnHoverProperty, value);
      }
    }
    /// <summary>
    /// Typed as UIElement, so any UIElement can be assigned as the placement target, not only a
    /// FrameworkElement.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "PlacementTarget")]
    public System.Windows.UIElement PlacementTarget
    {
      get
      {
        return GetValue<System.Windows.UIElement>(FlyoutBase.PlacementTargetProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.PlacementTargetProperty, value);
      }
    }
    /// <summary>
    /// Takes a FlyoutSettingsBase instance, and the getter returns it typed as that base class.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "Settings")]
    public FlyoutSettingsBase Settings
    {
      get
      {
        return GetValue<FlyoutSettingsBase>(FlyoutBase.SettingsProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.SettingsProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "StaysOpen")]
    public bool StaysOpen
    {
      get
      {
        return GetValue<bool>(FlyoutBase.StaysOpenProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.StaysOpenProperty, value);
      }
    }
    /// <summary>
    /// A Rect value stored under FlyoutBase.TargetBoundsProperty.
    /// </summary>
    [DXTypedStyleDescription(typeof(FlyoutBase), "TargetBounds")]
    public System.Windows.Rect TargetBounds
    {
      get
      {
        return GetValue<System.Windows.Rect>(FlyoutBase.TargetBoundsProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.TargetBoundsProperty, value);
      }
    }
    [DXTypedStyleDescription(typeof(FlyoutBase), "VerticalOffset")]
    public double VerticalOffset
    {
      get
      {
        return GetValue<double>(FlyoutBase.VerticalOffsetProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.VerticalOffsetProperty, value);
      }
    }
    /// <summary>
    /// EditorBrowsable(Never) hides this member from IntelliSense while leaving it public and
    /// usable. It maps FlyoutBase.FlyoutProperty and is itself typed as FlyoutBase.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [DXTypedStyleDescription(typeof(FlyoutBase), "Flyout")]
    public FlyoutBase Flyout
    {
      get
      {
        return GetValue<FlyoutBase>(FlyoutBase.FlyoutProperty, typeof(FlyoutBase));
      }
      set
      {
        SetValue(FlyoutBase.FlyoutProperty, value);
      }
    }
  }
}
