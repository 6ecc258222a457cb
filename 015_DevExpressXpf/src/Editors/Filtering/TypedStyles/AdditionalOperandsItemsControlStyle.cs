/*
 * Items-control style whose GetTargetType override reports AdditionalOperandsItemsControl; it
 * declares no properties of its own.
 */
using System;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class AdditionalOperandsItemsControlStyle : ItemsControlStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalOperandsItemsControl);
        }
    }
}
