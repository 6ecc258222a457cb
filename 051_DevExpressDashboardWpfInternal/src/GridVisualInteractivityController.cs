/*
 * Grid variant of visual interactivity in which the selection is held as row handles: CurrentItem
 * for single selection, and an observable int collection in SelectedItems for Multiple mode. Any
 * change to either one notifies the grid client. GetCurrentMasterFilterValues turns those handles
 * into tuples by reading each row's axis point and asking the client for the tuple of its
 * root-path values.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Collections;
	using System.Collections.Generic;
	using DevExpress.Xpf.Core;
	using System.Linq;
	using System.Collections.ObjectModel;
	using System.Collections.Specialized;
	using DevExpress.DashboardCommon.ViewerData;
	public class GridVisualInteractivityController : VisualInteractivityController, IGridVisualInteractivityController {
		readonly IGridInteractivityClient selectionClient;
		object currentItem;
		public IList SelectedItems { get; private set; }
		public object CurrentItem {
			get {
				return currentItem;
			}
			set {
				// The client is notified only when the reference changes; assigning the same
				// object again does nothing.
				if(currentItem != value) {
					currentItem = value;
					selectionClient.OnSelectionChanged();
				}
			}
		}
		public override bool IsClearMasterFilterButtonEnabled {
			get { return IsClearMasterFilterButtonVisible && SelectedItems.Count > 0; }
		}
		public GridVisualInteractivityController(IGridInteractivityClient selectionClient, DashboardItemVisualInteractivityWpfEventArgs args)
			: base(selectionClient, args) {
			this.selectionClient = selectionClient;
			// SelectedItems is created only in Multiple mode and stays null otherwise;
			// IsClearMasterFilterButtonEnabled reads it only after
			// IsClearMasterFilterButtonVisible has confirmed Multiple mode.
			if(MasterFilterMode == DashboardCommon.DashboardItemMasterFilterMode.Multiple) {
				ObservableCollection<int> collection = new ObservableCollectionCore<int>();
				collection.CollectionChanged += OnSelectionCollectionChanged;
				SelectedItems = collection;
			} 
		}
		void OnSelectionCollectionChanged(object sender, NotifyCollectionChangedEventArgs e) {
			selectionClient.OnSelectionChanged();
		}
		public override void ClearMasterFilter() {
			base.ClearMasterFilter();
			SelectedItems.Clear();
		}
		public override List<AxisPointTuple> GetCurrentMasterFilterValues() {
			List<int> masterValueIndexes = new List<int>();
			if(MasterFilterMode == DashboardCommon.DashboardItemMasterFilterMode.Multiple) {
				foreach(int index in SelectedItems) {
					masterValueIndexes.Add(index);
				}
			} else {
				// Outside Multiple mode, the current item is unboxed as an int row handle.
				masterValueIndexes.Add((int)currentItem);
			}
			return masterValueIndexes.Select(index => selectionClient.GetTuple(GetValues(index))).ToList();
		}
		public override void Assign(InteractivityControllerBase controller) {
			GridVisualInteractivityController typedControler = (GridVisualInteractivityController)controller;
			currentItem = typedControler.currentItem;
			if(SelectedItems != null) {
				// The change handler moves from this controller's collection to the other
				// controller's collection, which both controllers then share; currentItem is
				// copied without notifying the client.
				ObservableCollection<int> collection = (ObservableCollection<int>)SelectedItems;
				collection.CollectionChanged -= OnSelectionCollectionChanged;
				SelectedItems = typedControler.SelectedItems;
				collection = (ObservableCollection<int>)SelectedItems;
				collection.CollectionChanged += OnSelectionCollectionChanged;
			}
		}
		public object[] GetValues(int rowHandle) {
			// The row value is cast to an AxisPoint, and the unique values along its root path
			// identify the row.
			AxisPoint axisPoint = (AxisPoint)selectionClient.GetDataRowValue(rowHandle, null);
			return axisPoint.RootPath.Select(ap => ap.UniqueValue).ToArray();
		}
		public void UpdateSelection(List<AxisPointTuple> tuples) {}
		public void ProcessMouseClick(int rowHandle) {}
		public void ProcessMouseDoubleClick(int rowHandle) {}
		public void BeginUpdate() { }
		public void EndUpdate() { }
	}
}
