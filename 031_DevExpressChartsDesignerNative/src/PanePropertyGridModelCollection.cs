/*
 * Turns edits to the pane list in the property grid into chart commands. When an added entry has
 * no pane model, it runs an add-pane command, horizontal or vertical to match the diagram's pane
 * orientation. When a removed entry's pane model is still in the diagram's pane collection, it
 * runs the remove-pane command for that entry's pane.
 */
using System.Collections.Specialized;
using System.Windows.Controls;
using System.Windows.Input;
namespace DevExpress.Charts.Designer.Native {
    public class PanePropertyGridModelCollection : PropertyGridModelCollectionBase {
        WpfChartModel chartModel;
        public PanePropertyGridModelCollection(WpfChartModel chartModel) {
            this.chartModel = chartModel;
        }
        protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
            base.OnCollectionChanged(e);
            switch(e.Action) {
                case NotifyCollectionChangedAction.Add:
                    foreach(WpfChartPanePropertyGridModel item in e.NewItems) {
                        // Entries that already have a pane model cause no command.
                        if(item.PaneModel == null) {
                            AddPaneCommandBase command;
                            if(chartModel.DiagramModel.PaneOrientation == Orientation.Horizontal)
                                command = new AddPaneHorizontalCommand(chartModel);
                            else
                                command = new AddPaneVerticalCommand(chartModel);
                            ((ICommand)command).Execute(null);
                            // Only the first added entry without a pane model runs a command, and
                            // the rest of the batch is skipped.
                            break;
                        }
                    }
                    break;
                case NotifyCollectionChangedAction.Remove:
                    foreach(WpfChartPanePropertyGridModel item in e.OldItems) {
                        // A pane model that is already gone from the diagram is not removed again.
                        if(chartModel.DiagramModel.PanesCollectionModel.ModelCollection.Contains(item.PaneModel)) {
                            RemovePaneCommand command = new RemovePaneCommand(chartModel);
                            ((ICommand)command).Execute(item.Pane);
                            // At most one pane is removed per change, even if several entries
                            // leave at once.
                            break;
                        }
                    }
                    break;
            }
        }
    }
}
