/*
 * Typed style and trigger extension for PageBorderControl, covering its location, page size, page
 * margin, drawing pen, zoom factor and page-break flag. Both classes derive from the
 * framework-element typed bases, so the members they inherit are framework-element ones rather
 * than control ones. Every getter calls GetValue with a PageBorderControl dependency property and
 * the PageBorderControl type, and every setter passes the value to SetValue for the same property.
 * The style adds a MarkupExtension-typed _Source member per property, while the trigger extension
 * exposes the six typed members only.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.TypedStyles
{
    public class PageBorderControlStyle : System.Windows.TypedStyles.FrameworkElementStyle
    {
        /// <summary>
        /// Names PageBorderControl as the target type for the style's members.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(PageBorderControl); }
        /// <summary>
        /// Location is a Point and is passed to SetValue unchanged; no coordinate conversion
        /// happens in this wrapper.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Location")]
        public Point Location { get { return this.GetValue<Point>(PageBorderControl.LocationProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.LocationProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Location")]
        public MarkupExtension Location_Source { get { return GetSource_(PageBorderControl.LocationProperty); } set { SetSource(PageBorderControl.LocationProperty, value); } }
        /// <summary>
        /// PageMargin uses Thickness, which holds four separate edge values, for example new
        /// Thickness(10, 20, 10, 20) gives left 10, top 20, right 10, bottom 20.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageMargin")]
        public Thickness PageMargin { get { return this.GetValue<Thickness>(PageBorderControl.PageMarginProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PageMarginProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageMargin")]
        public MarkupExtension PageMargin_Source { get { return GetSource_(PageBorderControl.PageMarginProperty); } set { SetSource(PageBorderControl.PageMarginProperty, value); } }
        /// <summary>
        /// PageSize is a Size; WPF's Size rejects a negative width or height when constructed, and
        /// this wrapper adds no further check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageSize")]
        public Size PageSize { get { return this.GetValue<Size>(PageBorderControl.PageSizeProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PageSizeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageSize")]
        public MarkupExtension PageSize_Source { get { return GetSource_(PageBorderControl.PageSizeProperty); } set { SetSource(PageBorderControl.PageSizeProperty, value); } }
        /// <summary>
        /// Pen bundles the brush and thickness used for drawing into one Pen object, which this
        /// member stores as a single value.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Pen")]
        public Pen Pen { get { return this.GetValue<Pen>(PageBorderControl.PenProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PenProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Pen")]
        public MarkupExtension Pen_Source { get { return GetSource_(PageBorderControl.PenProperty); } set { SetSource(PageBorderControl.PenProperty, value); } }
        /// <summary>
        /// ShowPageBreaks is a plain bool wrapper; its _Source companion lets a markup extension
        /// supply the flag instead.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ShowPageBreaks")]
        public bool ShowPageBreaks { get { return this.GetValue<bool>(PageBorderControl.ShowPageBreaksProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.ShowPageBreaksProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ShowPageBreaks")]
        public MarkupExtension ShowPageBreaks_Source { get { return GetSource_(PageBorderControl.ShowPageBreaksProperty); } set { SetSource(PageBorderControl.ShowPageBreaksProperty, value); } }
        /// <summary>
        /// ZoomFactor is forwarded without range checks, so zero or negative values reach SetValue
        /// as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ZoomFactor")]
        public double ZoomFactor { get { return this.GetValue<double>(PageBorderControl.ZoomFactorProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.ZoomFactorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ZoomFactor")]
        public MarkupExtension ZoomFactor_Source { get { return GetSource_(PageBorderControl.ZoomFactorProperty); } set { SetSource(PageBorderControl.ZoomFactorProperty, value); } }
    }
    /// <summary>
    /// The trigger members repeat the style's six wrappers with the same getters and setters, but
    /// no _Source companions.
    /// </summary>
    public class PageBorderControlTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension
    {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Location")]
        public Point Location { get { return this.GetValue<Point>(PageBorderControl.LocationProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.LocationProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageMargin")]
        public Thickness PageMargin { get { return this.GetValue<Thickness>(PageBorderControl.PageMarginProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PageMarginProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "PageSize")]
        public Size PageSize { get { return this.GetValue<Size>(PageBorderControl.PageSizeProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PageSizeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "Pen")]
        public Pen Pen { get { return this.GetValue<Pen>(PageBorderControl.PenProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.PenProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ShowPageBreaks")]
        public bool ShowPageBreaks { get { return this.GetValue<bool>(PageBorderControl.ShowPageBreaksProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.ShowPageBreaksProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PageBorderControl), "ZoomFactor")]
        public double ZoomFactor { get { return this.GetValue<double>(PageBorderControl.ZoomFactorProperty, typeof(PageBorderControl)); } set { SetValue(PageBorderControl.ZoomFactorProperty, value); } }
    }
}
