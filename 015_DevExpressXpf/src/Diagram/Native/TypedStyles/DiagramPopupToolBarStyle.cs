/*
 * Exposes the diagram popup toolbar's placement properties through a typed style and a typed
 * trigger extension. Both classes build on the toolbar-control typed-style bases, so general
 * toolbar members come from those bases and only HorizontalOffset, VerticalOffset and
 * PlacementTarget are declared here. Each typed getter reads through GetValue with a
 * DiagramPopupToolBar dependency property and the DiagramPopupToolBar type, and each setter
 * forwards the value to SetValue for that property. The style also gives every property a
 * MarkupExtension companion, which the trigger extension lacks.
 */
using System;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.Native.TypedStyles
{
    public class DiagramPopupToolBarStyle : DevExpress.Xpf.Bars.TypedStyles.ToolBarControlStyle
    {
        /// <summary>
        /// Names DiagramPopupToolBar as the type this style targets, replacing the target reported
        /// by ToolBarControlStyle.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DiagramPopupToolBar); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "HorizontalOffset")]
        public double HorizontalOffset { get { return this.GetValue<double>(DiagramPopupToolBar.HorizontalOffsetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.HorizontalOffsetProperty, value); } }
        /// <summary>
        /// The _Source member takes a MarkupExtension for HorizontalOffsetProperty, for values that
        /// cannot be written as a literal double.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "HorizontalOffset")]
        public MarkupExtension HorizontalOffset_Source { get { return GetSource_(DiagramPopupToolBar.HorizontalOffsetProperty); } set { SetSource(DiagramPopupToolBar.HorizontalOffsetProperty, value); } }
        /// <summary>
        /// PlacementTarget is typed as UIElement, so the typed setter accepts any UIElement, or
        /// null, and passes it straight to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "PlacementTarget")]
        public UIElement PlacementTarget { get { return this.GetValue<UIElement>(DiagramPopupToolBar.PlacementTargetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.PlacementTargetProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "PlacementTarget")]
        public MarkupExtension PlacementTarget_Source { get { return GetSource_(DiagramPopupToolBar.PlacementTargetProperty); } set { SetSource(DiagramPopupToolBar.PlacementTargetProperty, value); } }
        /// <summary>
        /// VerticalOffset follows the same pattern as HorizontalOffset; neither wrapper checks the
        /// sign or size of the offset.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "VerticalOffset")]
        public double VerticalOffset { get { return this.GetValue<double>(DiagramPopupToolBar.VerticalOffsetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.VerticalOffsetProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "VerticalOffset")]
        public MarkupExtension VerticalOffset_Source { get { return GetSource_(DiagramPopupToolBar.VerticalOffsetProperty); } set { SetSource(DiagramPopupToolBar.VerticalOffsetProperty, value); } }
    }
    /// <summary>
    /// The trigger extension wraps the same three properties with identical getters and setters,
    /// but has no _Source members.
    /// </summary>
    public class DiagramPopupToolBarTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.ToolBarControlTriggerExtension
    {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "HorizontalOffset")]
        public double HorizontalOffset { get { return this.GetValue<double>(DiagramPopupToolBar.HorizontalOffsetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.HorizontalOffsetProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "PlacementTarget")]
        public UIElement PlacementTarget { get { return this.GetValue<UIElement>(DiagramPopupToolBar.PlacementTargetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.PlacementTargetProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramPopupToolBar), "VerticalOffset")]
        public double VerticalOffset { get { return this.GetValue<double>(DiagramPopupToolBar.VerticalOffsetProperty, typeof(DiagramPopupToolBar)); } set { SetValue(DiagramPopupToolBar.VerticalOffsetProperty, value); } }
    }
}
