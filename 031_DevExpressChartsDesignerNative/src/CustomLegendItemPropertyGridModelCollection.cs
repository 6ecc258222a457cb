/*
 * Turns edits made in a property grid's list of custom legend items into chart commands. When the
 * grid adds an item that has no model element yet, an add command runs against the chart model.
 * When the grid removes items, a remove command runs for each item's legend item.
 * PropertyGridModelCollectionBase only fixes the collection's item type to PropertyGridModelBase.
 */
namespace DevExpress.Charts.Designer.Native {
    using System;
    using System.Collections.Specialized;
    using System.Windows.Input;
    using DevExpress.Charts.Native;
    using DevExpress.DataAnnotations;
    using DevExpress.Xpf.Charts;

    public abstract class PropertyGridModelCollectionBase : PropertyGridModelCollectionGeneric<PropertyGridModelBase> {
        protected PropertyGridModelCollectionBase() { }
    }
    public class CustomLegendItemPropertyGridModelCollection : PropertyGridModelCollectionBase {
        WpfChartModel chartModel;
        public CustomLegendItemPropertyGridModelCollection(WpfChartModel chartModel) {
            this.chartModel = chartModel;
        }
        /// <summary>
        /// The base handler runs first, so its notifications go out before any command changes the
        /// chart; only Add and Remove lead to commands, and Replace or Reset issue none.
        /// </summary>
        protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
            base.OnCollectionChanged(e);
            switch (e.Action) {
                case NotifyCollectionChangedAction.Add:
                    foreach (WpfChartCustomLegendItemPropertyGridModel item in e.NewItems) {
                        // Items that already wrap an element mirror the chart, so only
                        // grid-created ones trigger the add; the command gets a null parameter,
                        // not the item itself.
                        if (item.ModelElement == null) {
                            AddCustomLegendItemCommand command = new AddCustomLegendItemCommand(this.chartModel);
                            ((ICommand)command).Execute(null);
                        }
                    }
                    break;
                case NotifyCollectionChangedAction.Remove:
                    foreach (WpfChartCustomLegendItemPropertyGridModel item in e.OldItems) {
                        RemoveCustomLegendItemCommand command = new RemoveCustomLegendItemCommand(this.chartModel);
                        ((ICommand)command).Execute(item.CustomLegendItem);
                    }
                    break;
            }
        }
    }
}
