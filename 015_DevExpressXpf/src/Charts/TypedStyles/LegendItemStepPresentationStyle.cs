/*
 * Typed trigger and style support for step legend items: the line-step trigger extension adds
 * InvertedStep, read and written through LineStepLegendItemPresentation.InvertedStepProperty, and
 * the area-step classes derive from the line-step ones, so area-step triggers inherit that
 * property. The area-step style only retargets to AreaStepLegendItemPresentation.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    #region LineStepLegendItemPresentationTriggerExtension
    public class LineStepLegendItemPresentationTriggerExtension : LegendItemPresentationTriggerExtension {
        [DXTypedStyleDescription(typeof(LineStepLegendItemPresentation), "InvertedStep")]
        public bool InvertedStep {
            // Area-step triggers reach this property by inheritance, so the owner type passed to
            // GetValue stays LineStepLegendItemPresentation for them too.
            get { return GetValue<bool>(LineStepLegendItemPresentation.InvertedStepProperty, typeof(LineStepLegendItemPresentation)); }
            set { SetValue(LineStepLegendItemPresentation.InvertedStepProperty, value); }
        }
    }
    #endregion LineStepLegendItemPresentationTriggerExtension
    #region AreaStepLegendItemPresentationStyle
    public class AreaStepLegendItemPresentationStyle : LineStepLegendItemPresentationStyle {
        protected override System.Type GetTargetType() {
            return typeof(AreaStepLegendItemPresentation);
        }
    }
    #endregion AreaStepLegendItemPresentationStyle
    #region AreaStepLegendItemPresentationTriggerExtension
    public class AreaStepLegendItemPresentationTriggerExtension : LineStepLegendItemPresentationTriggerExtension { }
    #endregion AreaStepLegendItemPresentationTriggerExtension
}
