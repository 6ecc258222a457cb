/*
 * Lets a trigger name DXScrollViewer's snap alignments and IsLooped by type, and each accessor
 * forwards to GetValue or SetValue with the DXScrollViewer dependency property. Unlike the style,
 * this class declares no _Source members and no events.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerTriggerExtension {
        /// <summary>
        /// Each axis has its own alignment property; the vertical one follows below.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(HorizontalSnapPointsAlignment))]
        public SnapPointsAlignment HorizontalSnapPointsAlignment { get { return this.GetValue<SnapPointsAlignment>(DXScrollViewer.HorizontalSnapPointsAlignmentProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.HorizontalSnapPointsAlignmentProperty, value); } }
        /// <summary>
        /// For example, IsLooped = true passes DXScrollViewer.IsLoopedProperty and true to
        /// SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(IsLooped))]
        public System.Boolean IsLooped { get { return this.GetValue<System.Boolean>(DXScrollViewer.IsLoopedProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.IsLoopedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DXScrollViewer), nameof(VerticalSnapPointsAlignment))]
        public SnapPointsAlignment VerticalSnapPointsAlignment { get { return this.GetValue<SnapPointsAlignment>(DXScrollViewer.VerticalSnapPointsAlignmentProperty, typeof(DXScrollViewer)); } set { SetValue(DXScrollViewer.VerticalSnapPointsAlignmentProperty, value); } }
    }
}
