/*
 * Holds the root of the structure tree and keeps its selection and highlight in step with the
 * WpfChartModel's SelectedModel and HighlightModel. Tree-side changes reach the chart model
 * through the property setters. Chart-side SelectedModel changes come back through
 * DataModelPropertyChanged, which finds the matching node again.
 */
using DevExpress.Mvvm;
using DevExpress.Xpf.Charts;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    public class ChartTreeRootModel : ChartTreeModel {
        ChartTreeModel selection;
        ChartTreeModel highlightItem;
        private WpfChartModel ChartModel { get { return (WpfChartModel)DataModel; } }
        public ChartTreeModel Selection {
            get {
                return selection;
            }
            set {
                // Ignores repeated values and nodes whose IsSelectable is false, such as the axes
                // and panes groups; null is always accepted and clears the selection.
                if (selection != value && (value == null || value.IsSelectable) ) {
                    selection = value;
                    // null is passed on to the chart model too, and Selection listeners are told.
                    ChartModel.SelectedModel = selection == null ? null : selection.DataModel;
                    OnPropertyChanged("Selection");
                }
            }
        }
        public ChartTreeModel HighlightItem {
            get { return highlightItem; }
            set {
                // Unlike Selection, this raises no property change and makes no IsSelectable
                // check.
                if (highlightItem != value) {
                    highlightItem = value;
                    ChartModel.HighlightModel = highlightItem == null ? null : highlightItem.DataModel;
                }
            }
        }
        ChangeHighlightItemCommand changeHighlightItemCommand;
        public ICommand ChangeHighlightItemCommand { get { return changeHighlightItemCommand; } }
        public ChartTreeRootModel(ChartModelElement dataModel) : base("ChartStructure", dataModel, true) {
            // Sets the field directly, so the starting selection is not pushed to SelectedModel.
            selection = FindChild(typeof(WpfChartModel), typeof(Native.ChartTreeChartModel));
            changeHighlightItemCommand = new ChangeHighlightItemCommand(this);
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            this.SyncModel<WpfChartModel>((WpfChartModel)dataModel, model => AddChild(new ChartTreeChartModel(model)));
        }
        protected override void DataModelPropertyChanged(object sender, System.ComponentModel.PropertyChangedEventArgs e) {
            base.DataModelPropertyChanged(sender, e);
            if(e.PropertyName == "SelectedModel") {
                // Writes the field rather than going through the setter, so the found node is not
                // written back to SelectedModel and the IsSelectable check is skipped.
                selection = FindRecursively(ChartModel.SelectedModel);
                OnPropertyChanged("Selection");
            }
        }
    }
    public class ChartTreeRootModelBar : ChartTreeRootModel {
        public ChartTreeRootModelBar(ChartModelElement dataModel) : base(dataModel) {
        }
        protected override void UpdateChildrenCollection(ChartModelElement dataModel) {
            this.SyncModel<WpfChartModel>((WpfChartModel)dataModel, model => AddChild(new ChartTreeChartModelBar(model)));
        }
    }
}
