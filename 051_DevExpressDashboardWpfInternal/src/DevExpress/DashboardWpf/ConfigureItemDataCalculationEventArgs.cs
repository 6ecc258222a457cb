/*
 * Event arguments naming an item component, with a CalculateAllTotals flag that starts false and
 * handlers may set.
 */
using DevExpress.DashboardCommon;
using System;

namespace DevExpress.DashboardWpf {
    public class ConfigureItemDataCalculationEventArgs : EventArgs {
        public bool CalculateAllTotals { get; set; }
        public string ItemComponentName { get; private set; }

        public ConfigureItemDataCalculationEventArgs(string itemComponentName) {
            ItemComponentName = itemComponentName;
            CalculateAllTotals = false;
        }
    }
}
