/*
 * Wraps the settable ScrollViewer dependency properties and the ScrollChanged routed event as
 * typed members of a style derived from ContentControlStyle. Every property is a pair: the plain
 * accessor reads through GetValue<T> with ScrollViewer as owner type and writes through SetValue,
 * and the _Source accessor moves a MarkupExtension through GetSource_ and SetSource for the same
 * property. GetTargetType names ScrollViewer, and DXScrollViewerStyle overrides it to aim these
 * same wrappers at its own type. Read-only scroll state such as offsets and extents is not wrapped
 * here.
 */
namespace System.Windows.Controls.TypedStyles {
    public partial class ScrollViewerStyle : ContentControlStyle {
        /// <summary>
        /// With true, WPF scrolls by the IScrollInfo content's own units, such as whole items in a
        /// virtualizing panel, rather than by device-independent pixels.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether elements that support the \"System.Windows.Controls.Primitives.IScrollInfo\"  interface are allowed to scroll.  ")]
        public System.Boolean CanContentScroll { get { return this.GetValue<System.Boolean>(ScrollViewer.CanContentScrollProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.CanContentScrollProperty, value); } }
        /// <summary>
        /// Supplying a binding here instead of a value sends it to SetSource, keyed by the same
        /// CanContentScrollProperty that the plain accessor uses.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether elements that support the \"System.Windows.Controls.Primitives.IScrollInfo\"  interface are allowed to scroll.  ")]
        public System.Windows.Markup.MarkupExtension CanContentScroll_Source { get { return GetSource_(ScrollViewer.CanContentScrollProperty); } set { SetSource(ScrollViewer.CanContentScrollProperty, value); } }
        /// <summary>
        /// Auto shows the bar only when the content exceeds the viewport and Visible always shows
        /// it. Hidden and Disabled both hide it, but only Disabled also stops scrolling on that
        /// axis.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a horizontal \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        public System.Windows.Controls.ScrollBarVisibility HorizontalScrollBarVisibility { get { return this.GetValue<System.Windows.Controls.ScrollBarVisibility>(ScrollViewer.HorizontalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.HorizontalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// Its Category matches the value accessor's, so a property grid lists both members under
        /// Appearance.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a horizontal \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        public System.Windows.Markup.MarkupExtension HorizontalScrollBarVisibility_Source { get { return GetSource_(ScrollViewer.HorizontalScrollBarVisibilityProperty); } set { SetSource(ScrollViewer.HorizontalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// With true, dragging the thumb changes the content position only when the thumb is
        /// released, so costly content is not redrawn at every drag step.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the content is stationary when the user drags the \"System.Windows.Controls.Primitives.Thumb\"  of a \"System.Windows.Controls.Primitives.ScrollBar\" .")]
        public System.Boolean IsDeferredScrollingEnabled { get { return this.GetValue<System.Boolean>(ScrollViewer.IsDeferredScrollingEnabledProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.IsDeferredScrollingEnabledProperty, value); } }
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the content is stationary when the user drags the \"System.Windows.Controls.Primitives.Thumb\"  of a \"System.Windows.Controls.Primitives.ScrollBar\" .")]
        public System.Windows.Markup.MarkupExtension IsDeferredScrollingEnabled_Source { get { return GetSource_(ScrollViewer.IsDeferredScrollingEnabledProperty); } set { SetSource(ScrollViewer.IsDeferredScrollingEnabledProperty, value); } }
        /// <summary>
        /// The value is a Double in units per squared millisecond; for example, 0.001 brings an
        /// inertial speed of 1 unit per millisecond to rest in 1000 ms.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the rate \"System.Windows.Controls.ScrollViewer\"  slows in device-independent units (1/96th inch per unit) per squared millisecond when in inertia.")]
        public System.Double PanningDeceleration { get { return this.GetValue<System.Double>(ScrollViewer.PanningDecelerationProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningDecelerationProperty, value); } }
        [System.ComponentModel.Description("Gets or sets the rate \"System.Windows.Controls.ScrollViewer\"  slows in device-independent units (1/96th inch per unit) per squared millisecond when in inertia.")]
        public System.Windows.Markup.MarkupExtension PanningDeceleration_Source { get { return GetSource_(ScrollViewer.PanningDecelerationProperty); } set { SetSource(ScrollViewer.PanningDecelerationProperty, value); } }
        /// <summary>
        /// With None the ScrollViewer does not pan on touch; HorizontalOnly, VerticalOnly or Both
        /// limit panning to those axes.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the way \"System.Windows.Controls.ScrollViewer\"  reacts to touch manipulation.")]
        public System.Windows.Controls.PanningMode PanningMode { get { return this.GetValue<System.Windows.Controls.PanningMode>(ScrollViewer.PanningModeProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningModeProperty, value); } }
        [System.ComponentModel.Description("Gets or sets the way \"System.Windows.Controls.ScrollViewer\"  reacts to touch manipulation.")]
        public System.Windows.Markup.MarkupExtension PanningMode_Source { get { return GetSource_(ScrollViewer.PanningModeProperty); } set { SetSource(ScrollViewer.PanningModeProperty, value); } }
        /// <summary>
        /// For example, a ratio of 2 turns a 50-unit finger drag into a 100-unit scroll, and a
        /// ratio of 0.5 turns it into a 25-unit scroll.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the ratio of scrolling offset to translate manipulation offset.")]
        public System.Double PanningRatio { get { return this.GetValue<System.Double>(ScrollViewer.PanningRatioProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.PanningRatioProperty, value); } }
        [System.ComponentModel.Description("Gets or sets the ratio of scrolling offset to translate manipulation offset.")]
        public System.Windows.Markup.MarkupExtension PanningRatio_Source { get { return GetSource_(ScrollViewer.PanningRatioProperty); } set { SetSource(ScrollViewer.PanningRatioProperty, value); } }
        /// <summary>
        /// Its attributes are listed in a different order from the horizontal pair, which has no
        /// effect, so both pairs carry the same Description and Category metadata.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a vertical \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Controls.ScrollBarVisibility VerticalScrollBarVisibility { get { return this.GetValue<System.Windows.Controls.ScrollBarVisibility>(ScrollViewer.VerticalScrollBarVisibilityProperty, typeof(ScrollViewer)); } set { SetValue(ScrollViewer.VerticalScrollBarVisibilityProperty, value); } }
        [System.ComponentModel.Description("Gets or sets a value that indicates whether a vertical \"System.Windows.Controls.Primitives.ScrollBar\"  should be displayed.  ")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension VerticalScrollBarVisibility_Source { get { return GetSource_(ScrollViewer.VerticalScrollBarVisibilityProperty); } set { SetSource(ScrollViewer.VerticalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// Handlers go to AddHandler and RemoveHandler keyed by ScrollViewer.ScrollChangedEvent;
        /// the class holds no delegate field, and the event has no _Source form.
        /// </summary>
        [System.ComponentModel.Description("Occurs when changes are detected to the scroll position, extent, or viewport size.")]
        [System.ComponentModel.Category("Action")]
        public event System.Windows.Controls.ScrollChangedEventHandler ScrollChanged { add { AddHandler(ScrollViewer.ScrollChangedEvent, value); } remove { RemoveHandler(ScrollViewer.ScrollChangedEvent, value); } }
        /// <summary>
        /// Returning ScrollViewer ties every wrapper above to a ScrollViewer target;
        /// DXScrollViewerStyle overrides only this method and keeps the wrappers.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(System.Windows.Controls.ScrollViewer); }
    }
}
