/*
 * Points the inherited month view style at MonthViewGroupByDateControl by overriding
 * GetTargetType.
 */
using System;
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
    public class MonthViewGroupByDateControlStyle : MonthViewControlBaseStyle {
        protected override Type GetTargetType() {
            return typeof(MonthViewGroupByDateControl);
        }
    }
}
