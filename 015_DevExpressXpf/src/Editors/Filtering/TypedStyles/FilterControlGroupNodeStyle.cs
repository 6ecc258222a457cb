/*
 * Reports FilterControlGroupNode as target type; all other members come from
 * FilterControlNodeBaseStyle.
 */
using System;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlGroupNodeStyle : FilterControlNodeBaseStyle {
        protected override Type GetTargetType() {
            return typeof(FilterControlGroupNode);
        }
    }
}
