/*
 * Connects TypicalPrice to the typed style system and adds nothing beyond the IndicatorStyle and
 * IndicatorTriggerExtension members.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class TypicalPriceStyle : IndicatorStyle {
        protected override Type GetTargetType() { return typeof(TypicalPrice); }
    }
    public class TypicalPriceTriggerExtension : IndicatorTriggerExtension {
    }
}
