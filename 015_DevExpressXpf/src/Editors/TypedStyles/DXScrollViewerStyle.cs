/*
 * Adds DXScrollViewer-specific members to the style: snap-point alignment for each axis, looping,
 * and the ViewChanged event. Each property is a pair: a typed accessor that goes through GetValue
 * and SetValue with the matching DXScrollViewer dependency property, and a _Source twin that hands
 * a MarkupExtension to GetSource_ and SetSource for that same property. The event holds no
 * delegate of its own and passes handlers on by routed event identity.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerStyle {
        /// <summary>
        /// The getter passes DXScrollViewer as the owner type beside the property, as every wrapper
        /// in these styles passes its own owner type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(HorizontalSnapPointsAlignment))]
        public SnapPointsAlignment HorizontalSnapPointsAlignment { get { return this.GetValue<SnapPointsAlignment>(DXScrollViewer.HorizontalSnapPointsAlignmentProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.HorizontalSnapPointsAlignmentProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(HorizontalSnapPointsAlignment))]
        public System.Windows.Markup.MarkupExtension HorizontalSnapPointsAlignment_Source { get { return GetSource_(DXScrollViewer.HorizontalSnapPointsAlignmentProperty); } set { SetSource(DXScrollViewer.HorizontalSnapPointsAlignmentProperty, value); } }
        /// <summary>
        /// This is a Boolean wrapper; assigning it goes straight to SetValue without comparing
        /// against the current value.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(IsLooped))]
        public System.Boolean IsLooped { get { return this.GetValue<System.Boolean>(DXScrollViewer.IsLoopedProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.IsLoopedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(IsLooped))]
        public System.Windows.Markup.MarkupExtension IsLooped_Source { get { return GetSource_(DXScrollViewer.IsLoopedProperty); } set { SetSource(DXScrollViewer.IsLoopedProperty, value); } }
        /// <summary>
        /// It mirrors the horizontal pair for the vertical axis, and the two alignments are
        /// independent properties.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(VerticalSnapPointsAlignment))]
        public SnapPointsAlignment VerticalSnapPointsAlignment { get { return this.GetValue<SnapPointsAlignment>(DXScrollViewer.VerticalSnapPointsAlignmentProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.VerticalSnapPointsAlignmentProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(VerticalSnapPointsAlignment))]
        public System.Windows.Markup.MarkupExtension VerticalSnapPointsAlignment_Source { get { return GetSource_(DXScrollViewer.VerticalSnapPointsAlignmentProperty); } set { SetSource(DXScrollViewer.VerticalSnapPointsAlignmentProperty, value); } }
        /// <summary>
        /// add and remove map to AddHandler and RemoveHandler with DXScrollViewer.ViewChangedEvent,
        /// with no delegate field on this class; events have no _Source form.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(ViewChanged))]
        public event ViewChangedEventHandler ViewChanged { add { AddHandler(DXScrollViewer.ViewChangedEvent, value); } remove { RemoveHandler(DXScrollViewer.ViewChangedEvent, value); } }
    }
}
