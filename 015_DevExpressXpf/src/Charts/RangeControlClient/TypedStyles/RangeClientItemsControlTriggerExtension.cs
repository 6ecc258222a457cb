/*
 * Empty trigger extension for RangeClientItemsControl; all its members come from
 * ItemsControlTriggerExtension, and it adds no state of its own.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Charts.RangeControlClient;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts.TypedStyles;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class RangeClientItemsControlTriggerExtension : ItemsControlTriggerExtension {
    }
}
