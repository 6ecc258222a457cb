/*
 * Same as the group-by-date style, except that GetTargetType returns
 * MonthViewGroupByResourceControl.
 */
using System;
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
    public class MonthViewGroupByResourceControlStyle : MonthViewControlBaseStyle {
        protected override Type GetTargetType() {
            return typeof(MonthViewGroupByResourceControl);
        }
    }
}
