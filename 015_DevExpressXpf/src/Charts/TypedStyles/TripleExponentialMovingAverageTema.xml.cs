/*
 * Retargets the moving-average style and trigger types at TripleExponentialMovingAverageTema.
 * EnvelopePercent, MovingAverageKind, PointsCount and ValueLevel are inherited unchanged.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class TripleExponentialMovingAverageTemaStyle : MovingAverageStyle {
        protected override Type GetTargetType() { return typeof(TripleExponentialMovingAverageTema); }
    }
    public class TripleExponentialMovingAverageTemaTriggerExtension : MovingAverageTriggerExtension {
    }
}
