/*
 * Makes PivotTreeRowField styleable through the existing field style classes, with no properties
 * of its own.
 */
using System;

namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles {
    /// <summary>
    /// Inherits every PivotGridFieldStyle setter and changes only the target type.
    /// </summary>
    public class PivotTreeRowFieldStyle : DevExpress.Xpf.PivotGrid.TypedStyles.PivotGridFieldStyle {
        protected override Type GetTargetType() { return typeof(PivotTreeRowField); }
    }

    /// <summary>
    /// Empty, so its conditions are those of PivotGridFieldTriggerExtension.
    /// </summary>
    public class PivotTreeRowFieldTriggerExtension : DevExpress.Xpf.PivotGrid.TypedStyles.PivotGridFieldTriggerExtension {
    }
}
