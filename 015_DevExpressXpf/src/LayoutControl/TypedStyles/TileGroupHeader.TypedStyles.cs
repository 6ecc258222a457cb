/*
 * Supplies a typed style whose GetTargetType returns TileGroupHeader, plus a trigger extension
 * that adds nothing to its ContentControlBase parent.
 */
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.Xpf.LayoutControl.TypedStyles {
    public class TileGroupHeaderStyle : ContentControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(TileGroupHeader);
        }
    }
    public class TileGroupHeaderTriggerExtension : ContentControlBaseTriggerExtension {
    }
}
