/*
 * Exposes ScrollViewer dependency properties as typed members of a trigger extension derived from
 * ContentControlTriggerExtension, each forwarding to GetValue<T> with ScrollViewer as owner type
 * or to SetValue. Besides the settable properties that the style also wraps, it covers scroll
 * state that WPF computes itself: computed scroll bar visibility, content and scroll offsets,
 * extent, scrollable size and viewport size. It declares no _Source members or events, so each
 * member accepts only a value of its property's own type.
 */
namespace System.Windows.Controls.TypedStyles {
    public partial class ScrollViewerTriggerExtension : ContentControlTriggerExtension {
        /// <summary>
        /// It uses the same CanContentScrollProperty as the style's wrapper, so a style setter and
        /// this member refer to one property.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether elements that support the \"System.Windows.Controls.Primitives.IScrollInfo\"  interface are allowed to scroll.  ")]
        public System.Boolean CanContentScroll { get { return this.GetValue<System.Boolean>(ScrollViewer.CanContentScrollProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.CanContentScrollProperty, value); } }
        /// <summary>
        /// This member holds the requested setting, such as Auto; whether the bar ends up shown is
        /// the separate ComputedHorizontalScrollBarVisibility member below.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a horizontal \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        public System.Windows.Controls.ScrollBarVisibility HorizontalScrollBarVisibility { get { return this.GetValue<System.Windows.Controls.ScrollBarVisibility>(ScrollViewer.HorizontalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.HorizontalScrollBarVisibilityProperty, value); } }
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the content is stationary when the user drags the \"System.Windows.Controls.Primitives.Thumb\"  of a \"System.Windows.Controls.Primitives.ScrollBar\" .")]
        public System.Boolean IsDeferredScrollingEnabled { get { return this.GetValue<System.Boolean>(ScrollViewer.IsDeferredScrollingEnabledProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.IsDeferredScrollingEnabledProperty, value); } }
        /// <summary>
        /// The Double passes through unchanged; this accessor does no unit conversion despite the
        /// units named in its description.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the rate \"System.Windows.Controls.ScrollViewer\"  slows in device-independent units (1/96th inch per unit) per squared millisecond when in inertia.")]
        public System.Double PanningDeceleration { get { return this.GetValue<System.Double>(ScrollViewer.PanningDecelerationProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningDecelerationProperty, value); } }
        [System.ComponentModel.Description("Gets or sets the way \"System.Windows.Controls.ScrollViewer\"  reacts to touch manipulation.")]
        public System.Windows.Controls.PanningMode PanningMode { get { return this.GetValue<System.Windows.Controls.PanningMode>(ScrollViewer.PanningModeProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningModeProperty, value); } }
        [System.ComponentModel.Description("Gets or sets the ratio of scrolling offset to translate manipulation offset.")]
        public System.Double PanningRatio { get { return this.GetValue<System.Double>(ScrollViewer.PanningRatioProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningRatioProperty, value); } }
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a vertical \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Controls.ScrollBarVisibility VerticalScrollBarVisibility { get { return this.GetValue<System.Windows.Controls.ScrollBarVisibility>(ScrollViewer.VerticalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.VerticalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// WPF derives it from HorizontalScrollBarVisibility and the content size: with Auto, a
        /// 1200-wide extent in an 800-wide viewport gives Visible, while a 600-wide extent gives
        /// Collapsed.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that indicates whether the horizontal \"System.Windows.Controls.Primitives.ScrollBar\"  is visible.  ")]
        public System.Windows.Visibility ComputedHorizontalScrollBarVisibility { get { return this.GetValue<System.Windows.Visibility>(ScrollViewer.ComputedHorizontalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ComputedHorizontalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// This is the vertical counterpart: with Auto, an ExtentHeight larger than ViewportHeight
        /// gives Visible.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that indicates whether the vertical \"System.Windows.Controls.Primitives.ScrollBar\"  is visible.   ")]
        public System.Windows.Visibility ComputedVerticalScrollBarVisibility { get { return this.GetValue<System.Windows.Visibility>(ScrollViewer.ComputedVerticalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ComputedVerticalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// It follows the actual content position, which can lag behind HorizontalOffset while
        /// deferred scrolling holds the content still during a thumb drag.
        /// </summary>
        [System.ComponentModel.Description("Gets the horizontal offset of the visible content.")]
        public System.Double ContentHorizontalOffset { get { return this.GetValue<System.Double>(ScrollViewer.ContentHorizontalOffsetProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ContentHorizontalOffsetProperty, value); } }
        /// <summary>
        /// This is the vertical counterpart; it and VerticalOffset can differ while deferred
        /// scrolling is in effect.
        /// </summary>
        [System.ComponentModel.Description("Gets the vertical offset of the visible content.")]
        public System.Double ContentVerticalOffset { get { return this.GetValue<System.Double>(ScrollViewer.ContentVerticalOffsetProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ContentVerticalOffsetProperty, value); } }
        /// <summary>
        /// The extent is the total content size; with CanContentScroll true, its units are those of
        /// the IScrollInfo content, such as item counts, not pixels.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that contains the vertical size of the extent.  ")]
        [System.ComponentModel.Category("Layout")]
        public System.Double ExtentHeight { get { return this.GetValue<System.Double>(ScrollViewer.ExtentHeightProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ExtentHeightProperty, value); } }
        /// <summary>
        /// This is the horizontal counterpart; together with ViewportWidth it yields
        /// ScrollableWidth.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets a value that contains the horizontal size of the extent.  ")]
        public System.Double ExtentWidth { get { return this.GetValue<System.Double>(ScrollViewer.ExtentWidthProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ExtentWidthProperty, value); } }
        /// <summary>
        /// It ranges from 0 to ScrollableWidth; for example, an offset of 200 in a 1000-wide extent
        /// with a 300-wide viewport shows content from 200 to 500.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that contains the horizontal offset of the scrolled content.  ")]
        public System.Double HorizontalOffset { get { return this.GetValue<System.Double>(ScrollViewer.HorizontalOffsetProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.HorizontalOffsetProperty, value); } }
        /// <summary>
        /// It equals ExtentHeight minus ViewportHeight, floored at 0: an extent of 1000 with a
        /// viewport of 300 gives 700, and an extent of 200 with a viewport of 300 gives 0.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that represents the vertical size of the content element that can be scrolled.  ")]
        public System.Double ScrollableHeight { get { return this.GetValue<System.Double>(ScrollViewer.ScrollableHeightProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ScrollableHeightProperty, value); } }
        /// <summary>
        /// This is the horizontal form: an ExtentWidth of 800 with a ViewportWidth of 800 gives 0,
        /// so there is nothing to scroll horizontally.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that represents the horizontal size of the content element that can be scrolled.  ")]
        public System.Double ScrollableWidth { get { return this.GetValue<System.Double>(ScrollViewer.ScrollableWidthProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ScrollableWidthProperty, value); } }
        /// <summary>
        /// It stays between 0 and ScrollableHeight; at ScrollableHeight the bottom edge of the
        /// viewport meets the end of the extent.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that contains the vertical offset of the scrolled content.  ")]
        public System.Double VerticalOffset { get { return this.GetValue<System.Double>(ScrollViewer.VerticalOffsetProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.VerticalOffsetProperty, value); } }
        /// <summary>
        /// This is the visible height of the content area; once ViewportHeight reaches
        /// ExtentHeight, ScrollableHeight drops to 0.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets a value that contains the vertical size of the content's viewport.  ")]
        public System.Double ViewportHeight { get { return this.GetValue<System.Double>(ScrollViewer.ViewportHeightProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ViewportHeightProperty, value); } }
        /// <summary>
        /// This is the horizontal counterpart; like the other layout values here, WPF updates it as
        /// the viewer lays out its content.
        /// </summary>
        [System.ComponentModel.Description("Gets a value that contains the horizontal size of the content's viewport.  ")]
        [System.ComponentModel.Category("Layout")]
        public System.Double ViewportWidth { get { return this.GetValue<System.Double>(ScrollViewer.ViewportWidthProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.ViewportWidthProperty, value); } }
    }
}
