/*
 * Style for DXListBox that keeps every ListBoxStyle member and changes only the target type it
 * reports.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;

    public class DXListBoxStyle : ListBoxStyle {
        protected override System.Type GetTargetType() {
            return typeof(DXListBox);
        }
    }
}
