/*
 * Provides strongly typed style and trigger objects for scroll bar, scroll viewer, panel, content
 * control, smooth scroller and export-setting types. Each Style class names its target control
 * through GetTargetType. It exposes one CLR property per dependency property: the getter reads
 * through GetValue with that property and its owner type, and the setter passes the value to
 * SetValue under the same key. Style classes also pair most properties with a
 * MarkupExtension-typed _Source property that goes through GetSource_ and SetSource on that same
 * key. Styles for derived controls inherit from the style for their base control, so inherited
 * properties still apply. TriggerExtension classes mirror the typed properties without _Source
 * members or a target type.
 */
using System;
using System.Windows.Controls;
using System.Windows;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Media.Converters;
#region ScrollBar
namespace System.Windows.Controls.Primitives.TypedStyles
{
    /// <summary>
    /// Typed style for ScrollBar. It inherits the RangeBase members from RangeBaseStyle and adds
    /// Orientation, ViewportSize and the Scroll event. DxScrollBarStyle derives from this class, so
    /// anything declared here also appears on the DevExpress scroll bar style.
    /// </summary>
    public class ScrollBarStyle : RangeBaseStyle
    {
        /// <summary>
        /// Returns the control type the style targets. DxScrollBarStyle overrides it again with its
        /// own type and keeps every property declared here.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(ScrollBar);
        }

        /// <summary>
        /// Both accessors key on ScrollBar.OrientationProperty and pass ScrollBar as the owner
        /// type. Orientation_Source uses the same key, so the literal form and the markup-extension
        /// form address one dependency property.
        /// </summary>
        [Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ScrollBar\"  is displayed horizontally or vertically.  ")]
        public Orientation Orientation
        {
            get { return GetValue<Orientation>(ScrollBar.OrientationProperty, typeof(ScrollBar));    }
            set { SetValue(ScrollBar.OrientationProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of Orientation. It stores a markup extension through SetSource on
        /// ScrollBar.OrientationProperty, in place of a literal enum value, and reads it back
        /// through GetSource_.
        /// </summary>
        [Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ScrollBar\"  is displayed horizontally or vertically.  ")]
        public MarkupExtension Orientation_Source    {
              get { return GetSource_(ScrollBar.OrientationProperty);    }
              set {  SetSource(ScrollBar.OrientationProperty, value);    } }  
    

        /// <summary>
        /// The double goes to SetValue unchanged, so this class checks no range and no sign on the
        /// visible amount before storing it.
        /// </summary>
        [Description("Gets or sets the amount of the scrollable content that is currently visible.  ")]
        public double ViewportSize
        {
            get { return GetValue<double>(ScrollBar.ViewportSizeProperty, typeof(ScrollBar));    }
            set { SetValue(ScrollBar.ViewportSizeProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of ViewportSize, keyed on the same ScrollBar.ViewportSizeProperty
        /// as the typed property above.
        /// </summary>
        [Description("Gets or sets the amount of the scrollable content that is currently visible.  ")]
        public MarkupExtension ViewportSize_Source    {
              get { return GetSource_(ScrollBar.ViewportSizeProperty);    }
              set {  SetSource(ScrollBar.ViewportSizeProperty, value);    } }  
    

        /// <summary>
        /// The event accessors keep no delegate field. They forward each handler to AddHandler and
        /// RemoveHandler with the routed ScrollBar.ScrollEvent, so adding and removing a handler
        /// both go through that one routed-event key.
        /// </summary>
        [Description("Occurs one or more times as content scrolls in a \"System.Windows.Controls.Primitives.ScrollBar\"  when the user moves the \"System.Windows.Controls.Primitives.Track.Thumb\"  by using the mouse.")]
        [Category("Behavior")]
        public event ScrollEventHandler Scroll
        {
            add { AddHandler(ScrollBar.ScrollEvent, value);    }
            remove { RemoveHandler(ScrollBar.ScrollEvent, value);    }
        }
    }
}
#endregion 
#region DxScrollBar
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Style for DxScrollBar. It derives from ScrollBarStyle, so Orientation, ViewportSize, Scroll
    /// and the RangeBase members stay available, and this class adds only the target type and
    /// CornerRadius. The inherited accessors still pass typeof(ScrollBar) as the owner type, while
    /// CornerRadius passes typeof(DxScrollBar).
    /// </summary>
    public class DxScrollBarStyle : System.Windows.Controls.Primitives.TypedStyles.ScrollBarStyle
    {
        /// <summary>
        /// Replaces the ScrollBar target chosen in ScrollBarStyle with DxScrollBar, the derived
        /// control.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(DxScrollBar);
        }

        /// <summary>
        /// CornerRadius is keyed on DxScrollBar.CornerRadiusProperty. The struct is passed to
        /// SetValue as given, with no normalisation of its four radii.
        /// </summary>
        [DXTypedStyleDescription(typeof(DxScrollBar), "CornerRadius")]
        public System.Windows.CornerRadius CornerRadius
        {
            get { return GetValue<System.Windows.CornerRadius>(DxScrollBar.CornerRadiusProperty, typeof(DxScrollBar));    }
            set { SetValue(DxScrollBar.CornerRadiusProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of CornerRadius, keyed on DxScrollBar.CornerRadiusProperty like
        /// the typed property.
        /// </summary>
        [DXTypedStyleDescription(typeof(DxScrollBar), "CornerRadius")]
        public MarkupExtension CornerRadius_Source    {
              get { return GetSource_(DxScrollBar.CornerRadiusProperty);    }
              set {  SetSource(DxScrollBar.CornerRadiusProperty, value);    } }  
    
    }
}
#endregion 
#region ScrollBarTriggerExtension
namespace System.Windows.Controls.Primitives.TypedStyles
{
    /// <summary>
    /// Trigger counterpart of ScrollBarStyle, built on RangeBaseTriggerExtension. It exposes
    /// Orientation and ViewportSize with the same dependency-property keys the style uses. It
    /// declares no Scroll event and no _Source members, so these two properties take literal values
    /// only.
    /// </summary>
    public class ScrollBarTriggerExtension : RangeBaseTriggerExtension
    {

        /// <summary>
        /// Same key and owner type as ScrollBarStyle.Orientation, so a trigger and a style built
        /// from these two classes name the same dependency property.
        /// </summary>
        [Description("Gets or sets whether the \"System.Windows.Controls.Primitives.ScrollBar\"  is displayed horizontally or vertically.  ")]
        public Orientation Orientation
        {
            get { return GetValue<Orientation>(ScrollBar.OrientationProperty, typeof(ScrollBar));    }
            set { SetValue(ScrollBar.OrientationProperty, value);    }
        }
    

        /// <summary>
        /// Keyed on ScrollBar.ViewportSizeProperty like the style's ViewportSize. The double is
        /// passed on unchanged.
        /// </summary>
        [Description("Gets or sets the amount of the scrollable content that is currently visible.  ")]
        public double ViewportSize
        {
            get { return GetValue<double>(ScrollBar.ViewportSizeProperty, typeof(ScrollBar));    }
            set { SetValue(ScrollBar.ViewportSizeProperty, value);    }
        }
    }
}
#endregion 
#region DxScrollBarTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Trigger extension for DxScrollBar. It inherits Orientation and ViewportSize from
    /// ScrollBarTriggerExtension and adds CornerRadius, which matches the members of
    /// DxScrollBarStyle apart from the _Source forms.
    /// </summary>
    public class DxScrollBarTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ScrollBarTriggerExtension
    {

        /// <summary>
        /// Keyed on DxScrollBar.CornerRadiusProperty with DxScrollBar as the owner type, the same
        /// key DxScrollBarStyle.CornerRadius uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(DxScrollBar), "CornerRadius")]
        public System.Windows.CornerRadius CornerRadius
        {
            get { return GetValue<System.Windows.CornerRadius>(DxScrollBar.CornerRadiusProperty, typeof(DxScrollBar));    }
            set { SetValue(DxScrollBar.CornerRadiusProperty, value);    }
        }
    }
}
#endregion 
#region ScrollViewerBase
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Adds no properties. Every member comes from ScrollViewerStyle, and only the target type
    /// changes to ScrollViewerBase.
    /// </summary>
    public class ScrollViewerBaseStyle : System.Windows.Controls.TypedStyles.ScrollViewerStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(ScrollViewerBase);
        }
    }
}
#endregion 
#region ScrollViewerBaseTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Declares no members. Every trigger property is inherited from ScrollViewerTriggerExtension.
    /// </summary>
    public class ScrollViewerBaseTriggerExtension : System.Windows.Controls.TypedStyles.ScrollViewerTriggerExtension
    {
    }
}
#endregion 
#region SimplePanel
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Typed style for SimplePanel. It declares no properties of its own and takes all of them from
    /// PanelStyle.
    /// </summary>
    public class SimplePanelStyle : System.Windows.Controls.TypedStyles.PanelStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(SimplePanel);
        }
    }
}
#endregion 
#region SimplePanelTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Declares no members and inherits everything from PanelTriggerExtension.
    /// </summary>
    public class SimplePanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension
    {
    }
}
#endregion 
#region SmoothScroller
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Typed style for SmoothScroller, built on DecoratorStyle. It declares eight properties, each
    /// paired with a _Source form. Every accessor keys on a SmoothScroller dependency property and
    /// passes SmoothScroller as the owner type.
    /// </summary>
    public class SmoothScrollerStyle : System.Windows.Controls.TypedStyles.DecoratorStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(SmoothScroller);
        }

        /// <summary>
        /// Acceleration, like the other double properties of this class, goes to SetValue as given.
        /// No sign or range check happens here before it is stored.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "Acceleration")]
        public double Acceleration
        {
            get { return GetValue<double>(SmoothScroller.AccelerationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AccelerationProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of Acceleration, sharing SmoothScroller.AccelerationProperty with
        /// the typed property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "Acceleration")]
        public MarkupExtension Acceleration_Source    {
              get { return GetSource_(SmoothScroller.AccelerationProperty);    }
              set {  SetSource(SmoothScroller.AccelerationProperty, value);    } }  
    

        /// <summary>
        /// AllowScrollDown and AllowScrollUp are separate bool keys, so a style can set one
        /// direction without touching the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollDown")]
        public bool AllowScrollDown
        {
            get { return GetValue<bool>(SmoothScroller.AllowScrollDownProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AllowScrollDownProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollDown")]
        public MarkupExtension AllowScrollDown_Source    {
              get { return GetSource_(SmoothScroller.AllowScrollDownProperty);    }
              set {  SetSource(SmoothScroller.AllowScrollDownProperty, value);    } }  
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollUp")]
        public bool AllowScrollUp
        {
            get { return GetValue<bool>(SmoothScroller.AllowScrollUpProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AllowScrollUpProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollUp")]
        public MarkupExtension AllowScrollUp_Source    {
              get { return GetSource_(SmoothScroller.AllowScrollUpProperty);    }
              set {  SetSource(SmoothScroller.AllowScrollUpProperty, value);    } }  
    

        /// <summary>
        /// ChildOffset is a plain double keyed on SmoothScroller.ChildOffsetProperty, and its
        /// _Source form below uses the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "ChildOffset")]
        public double ChildOffset
        {
            get { return GetValue<double>(SmoothScroller.ChildOffsetProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.ChildOffsetProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "ChildOffset")]
        public MarkupExtension ChildOffset_Source    {
              get { return GetSource_(SmoothScroller.ChildOffsetProperty);    }
              set {  SetSource(SmoothScroller.ChildOffsetProperty, value);    } }  
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "Deceleration")]
        public double Deceleration
        {
            get { return GetValue<double>(SmoothScroller.DecelerationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.DecelerationProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "Deceleration")]
        public MarkupExtension Deceleration_Source    {
              get { return GetSource_(SmoothScroller.DecelerationProperty);    }
              set {  SetSource(SmoothScroller.DecelerationProperty, value);    } }  
    

        /// <summary>
        /// Keyed on SmoothScroller.OrientationProperty. This is a different dependency property
        /// from ScrollBar.OrientationProperty, even though both take
        /// System.Windows.Controls.Orientation.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "Orientation")]
        public System.Windows.Controls.Orientation Orientation
        {
            get { return GetValue<System.Windows.Controls.Orientation>(SmoothScroller.OrientationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.OrientationProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "Orientation")]
        public MarkupExtension Orientation_Source    {
              get { return GetSource_(SmoothScroller.OrientationProperty);    }
              set {  SetSource(SmoothScroller.OrientationProperty, value);    } }  
    

        /// <summary>
        /// ScrollSpeed goes to SetValue unchanged. Zero or negative speeds are not filtered in this
        /// class.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "ScrollSpeed")]
        public double ScrollSpeed
        {
            get { return GetValue<double>(SmoothScroller.ScrollSpeedProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.ScrollSpeedProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "ScrollSpeed")]
        public MarkupExtension ScrollSpeed_Source    {
              get { return GetSource_(SmoothScroller.ScrollSpeedProperty);    }
              set {  SetSource(SmoothScroller.ScrollSpeedProperty, value);    } }  
    

        /// <summary>
        /// TopBottomSpace is keyed on SmoothScroller.TopBottomSpaceProperty. Its _Source form
        /// shares that key.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "TopBottomSpace")]
        public double TopBottomSpace
        {
            get { return GetValue<double>(SmoothScroller.TopBottomSpaceProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.TopBottomSpaceProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(SmoothScroller), "TopBottomSpace")]
        public MarkupExtension TopBottomSpace_Source    {
              get { return GetSource_(SmoothScroller.TopBottomSpaceProperty);    }
              set {  SetSource(SmoothScroller.TopBottomSpaceProperty, value);    } }  
    
    }
}
#endregion 
#region SmoothScrollerTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Trigger counterpart of SmoothScrollerStyle on DecoratorTriggerExtension. It mirrors all
    /// eight style properties with the same keys, without _Source forms.
    /// </summary>
    public class SmoothScrollerTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension
    {

        /// <summary>
        /// Same key and owner type as SmoothScrollerStyle.Acceleration.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "Acceleration")]
        public double Acceleration
        {
            get { return GetValue<double>(SmoothScroller.AccelerationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AccelerationProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollDown")]
        public bool AllowScrollDown
        {
            get { return GetValue<bool>(SmoothScroller.AllowScrollDownProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AllowScrollDownProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "AllowScrollUp")]
        public bool AllowScrollUp
        {
            get { return GetValue<bool>(SmoothScroller.AllowScrollUpProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.AllowScrollUpProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "ChildOffset")]
        public double ChildOffset
        {
            get { return GetValue<double>(SmoothScroller.ChildOffsetProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.ChildOffsetProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "Deceleration")]
        public double Deceleration
        {
            get { return GetValue<double>(SmoothScroller.DecelerationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.DecelerationProperty, value);    }
        }
    

        /// <summary>
        /// Keyed on SmoothScroller.OrientationProperty, matching SmoothScrollerStyle.Orientation
        /// rather than the scroll bar's property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SmoothScroller), "Orientation")]
        public System.Windows.Controls.Orientation Orientation
        {
            get { return GetValue<System.Windows.Controls.Orientation>(SmoothScroller.OrientationProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.OrientationProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "ScrollSpeed")]
        public double ScrollSpeed
        {
            get { return GetValue<double>(SmoothScroller.ScrollSpeedProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.ScrollSpeedProperty, value);    }
        }
    

        [DXTypedStyleDescription(typeof(SmoothScroller), "TopBottomSpace")]
        public double TopBottomSpace
        {
            get { return GetValue<double>(SmoothScroller.TopBottomSpaceProperty, typeof(SmoothScroller));    }
            set { SetValue(SmoothScroller.TopBottomSpaceProperty, value);    }
        }
    }
}
#endregion 
#region StackVisibleIndexPanel
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Typed style for StackVisibleIndexPanel. All properties come from OrderPanelBaseStyle, and
    /// only the target type changes.
    /// </summary>
    public class StackVisibleIndexPanelStyle : OrderPanelBaseStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(StackVisibleIndexPanel);
        }
    }
}
#endregion 
#region StackVisibleIndexPanelTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Declares no members and inherits everything from OrderPanelBaseTriggerExtension.
    /// </summary>
    public class StackVisibleIndexPanelTriggerExtension : OrderPanelBaseTriggerExtension
    {
    }
}
#endregion 
#region BackgroundPanel
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Typed style for BackgroundPanel on ContentControlStyle. DXWindowBackgroundPanelStyle derives
    /// from it.
    /// </summary>
    public class BackgroundPanelStyle : System.Windows.Controls.TypedStyles.ContentControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(BackgroundPanel);
        }
    }
}
#endregion 
#region BackgroundPanelTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Declares no members. DXWindowBackgroundPanelTriggerExtension builds on it, which keeps the
    /// trigger chain parallel to the style chain.
    /// </summary>
    public class BackgroundPanelTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension
    {
    }
}
#endregion 
#region DXWindowBackgroundPanel
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Derives from BackgroundPanelStyle rather than ContentControlStyle directly, so members of
    /// BackgroundPanelStyle also apply here. Only the target type changes.
    /// </summary>
    public class DXWindowBackgroundPanelStyle : BackgroundPanelStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(DXWindowBackgroundPanel);
        }
    }
}
#endregion 
#region DXWindowBackgroundPanelTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Declares no members and inherits from BackgroundPanelTriggerExtension.
    /// </summary>
    public class DXWindowBackgroundPanelTriggerExtension : BackgroundPanelTriggerExtension
    {
    }
}
#endregion 
#region ThemedUserControl
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Obsolete with false yields a compiler warning, not an error, when the class is used.
    /// Browsable(false) and EditorBrowsable(Never) keep it out of designer and code-completion
    /// listings.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Browsable(false), Obsolete("use the standard UserControl instead",false)]
    public class ThemedUserControlStyle : System.Windows.Controls.TypedStyles.UserControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(ThemedUserControl);
        }
    }
}
#endregion 
#region ThemedUserControlTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Carries the same obsolete and hidden markings as ThemedUserControlStyle and declares no
    /// members of its own.
    /// </summary>
    [Obsolete("use the standard UserControl instead",false)]
    [Browsable(false),EditorBrowsable(EditorBrowsableState.Never)]
    public class ThemedUserControlTriggerExtension : System.Windows.Controls.TypedStyles.UserControlTriggerExtension
    {
    }
}
#endregion 
#region ContentControlHelper
namespace DevExpress.Xpf.Core.Native.TypedStyles
{
    /// <summary>
    /// Derives straight from TypedStyleBase and does not override GetTargetType here. Its one
    /// property is keyed on ContentControlHelper.ContentIsNotLogicalProperty with
    /// ContentControlHelper as the owner type.
    /// </summary>
    public class ContentControlHelperStyle : TypedStyleBase
    {
        /// <summary>
        /// Nullable&lt;bool&gt; gives three states: true, false and null. The chosen value, null
        /// included, goes to SetValue as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(ContentControlHelper), "ContentIsNotLogical")]
        public Nullable<bool> ContentIsNotLogical
        {
            get { return GetValue<Nullable<bool>>(ContentControlHelper.ContentIsNotLogicalProperty, typeof(ContentControlHelper));    }
            set { SetValue(ContentControlHelper.ContentIsNotLogicalProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of ContentIsNotLogical on the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(ContentControlHelper), "ContentIsNotLogical")]
        public MarkupExtension ContentIsNotLogical_Source    {
              get { return GetSource_(ContentControlHelper.ContentIsNotLogicalProperty);    }
              set {  SetSource(ContentControlHelper.ContentIsNotLogicalProperty, value);    } }  
    
    }
}
#endregion 
#region ContentControlHelperTriggerExtension
namespace DevExpress.Xpf.Core.Native.TypedStyles
{
    /// <summary>
    /// Trigger counterpart on TypedTriggerBaseExtension, exposing ContentIsNotLogical with the
    /// style's key.
    /// </summary>
    public class ContentControlHelperTriggerExtension : TypedTriggerBaseExtension
    {

        [DXTypedStyleDescription(typeof(ContentControlHelper), "ContentIsNotLogical")]
        public Nullable<bool> ContentIsNotLogical
        {
            get { return GetValue<Nullable<bool>>(ContentControlHelper.ContentIsNotLogicalProperty, typeof(ContentControlHelper));    }
            set { SetValue(ContentControlHelper.ContentIsNotLogicalProperty, value);    }
        }
    }
}
#endregion 
#region TransferContentControl
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Typed style for TransferContentControl on ContentControlStyle. It adds IsPreviousContent to
    /// the inherited content-control members.
    /// </summary>
    public class TransferContentControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(TransferContentControl);
        }

        /// <summary>
        /// Bool keyed on TransferContentControl.IsPreviousContentProperty, with
        /// TransferContentControl as the owner type.
        /// </summary>
        [DXTypedStyleDescription(typeof(TransferContentControl), "IsPreviousContent")]
        public bool IsPreviousContent
        {
            get { return GetValue<bool>(TransferContentControl.IsPreviousContentProperty, typeof(TransferContentControl));    }
            set { SetValue(TransferContentControl.IsPreviousContentProperty, value);    }
        }
  
        /// <summary>
        /// Markup-extension form of IsPreviousContent on the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(TransferContentControl), "IsPreviousContent")]
        public MarkupExtension IsPreviousContent_Source    {
              get { return GetSource_(TransferContentControl.IsPreviousContentProperty);    }
              set {  SetSource(TransferContentControl.IsPreviousContentProperty, value);    } }  
    
    }
}
#endregion 
#region TransferContentControlTriggerExtension
namespace DevExpress.Xpf.Core.TypedStyles
{
    /// <summary>
    /// Trigger counterpart that adds IsPreviousContent to the ContentControlTriggerExtension
    /// members.
    /// </summary>
    public class TransferContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension
    {

        [DXTypedStyleDescription(typeof(TransferContentControl), "IsPreviousContent")]
        public bool IsPreviousContent
        {
            get { return GetValue<bool>(TransferContentControl.IsPreviousContentProperty, typeof(TransferContentControl));    }
            set { SetValue(TransferContentControl.IsPreviousContentProperty, value);    }
        }
    }
}
#endregion 
#region BooleanExportSettings
namespace DevExpress.Xpf.Printing.TypedStyles
{
    /// <summary>
    /// Derives from TypedStyleBase with no target type override here. It exposes BooleanValue and
    /// CheckText, each with a _Source form, keyed on BooleanExportSettings dependency properties.
    /// </summary>
    public class BooleanExportSettingsStyle : TypedStyleBase
    {
        /// <summary>
        /// Nullable&lt;bool&gt;, so null is a third value alongside true and false, and it is
        /// passed to SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(BooleanExportSettings), "BooleanValue")]
        public Nullable<bool> BooleanValue
        {
            get { return GetValue<Nullable<bool>>(BooleanExportSettings.BooleanValueProperty, typeof(BooleanExportSettings));    }
            set { SetValue(BooleanExportSettings.BooleanValueProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(BooleanExportSettings), "BooleanValue")]
        public MarkupExtension BooleanValue_Source    {
              get { return GetSource_(BooleanExportSettings.BooleanValueProperty);    }
              set {  SetSource(BooleanExportSettings.BooleanValueProperty, value);    } }  
    

        /// <summary>
        /// String keyed on BooleanExportSettings.CheckTextProperty. A null or empty string is
        /// passed on as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(BooleanExportSettings), "CheckText")]
        public string CheckText
        {
            get { return GetValue<string>(BooleanExportSettings.CheckTextProperty, typeof(BooleanExportSettings));    }
            set { SetValue(BooleanExportSettings.CheckTextProperty, value);    }
        }
  
        [DXTypedStyleDescription(typeof(BooleanExportSettings), "CheckText")]
        public MarkupExtension CheckText_Source    {
              get { return GetSource_(BooleanExportSettings.CheckTextProperty);    }
              set {  SetSource(BooleanExportSettings.CheckTextProperty, value);    } }  
    
    }
}
#endregion 
#region BooleanExportSettingsTriggerExtension
namespace DevExpress.Xpf.Printing.TypedStyles
{
    /// <summary>
    /// Trigger counterpart on TypedTriggerBaseExtension with BooleanValue and CheckText under the
    /// style's keys.
    /// </summary>
    public class BooleanExportSettingsTriggerExtension : TypedTriggerBaseExtension
    {

        [DXTypedStyleDescription(typeof(BooleanExportSettings), "BooleanValue")]
        public Nullable<bool> BooleanValue
        {
            get { return GetValue<Nullable<bool>>(BooleanExportSettings.BooleanValueProperty, typeof(BooleanExportSettings));    }
            set { SetValue(BooleanExportSettings.BooleanValueProperty, value);    }
        }
    

        /// <summary>
        /// Same key as BooleanExportSettingsStyle.CheckText, so a trigger and a style built from
        /// these two classes refer to one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BooleanExportSettings), "CheckText")]
        public string CheckText
        {
            get { return GetValue<string>(BooleanExportSettings.CheckTextProperty, typeof(BooleanExportSettings));    }
            set { SetValue(BooleanExportSettings.CheckTextProperty, value);    }
        }
    }
}
#endregion 
