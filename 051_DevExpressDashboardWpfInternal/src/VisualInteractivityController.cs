/*
 * Keeps the list of selected axis point tuples for a dashboard item according to its master-filter
 * mode, and pushes the whole list to the interactivity client after every change. Clicks and
 * double-clicks both go through ProcessItems. Input is ignored in None mode, so
 * IsInteractivityEnabled is false only there. The clear button is shown only in Multiple mode and
 * is enabled only while something is selected.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Collections.Generic;
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Utils;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.ViewerData;
	public class VisualInteractivityController : InteractivityControllerBase {
		readonly IInteractivityClient selectionClient;
		readonly DashboardItemMasterFilterMode selectionMode;
		readonly bool enableHighlighting;
		List<AxisPointTuple> selection = new List<AxisPointTuple>();
		DashboardItemState state;
		public override DashboardItemState ItemState {
			get {
				return state;
			}
			set {
				state = value;
			}
		}
		public override bool IsClearMasterFilterButtonVisible {
			get { return selectionMode == DashboardItemMasterFilterMode.Multiple; }
		}
		public override bool IsClearMasterFilterButtonEnabled {
			get { return IsClearMasterFilterButtonVisible && selection.Count > 0; }
		}
		public override bool IsInteractivityEnabled {
			get { return selectionMode != DashboardItemMasterFilterMode.None; }
		}
		public override bool IsHighlightEnabled {
			get { return enableHighlighting; }
		}
		public override DashboardItemMasterFilterMode MasterFilterMode {
			get {
				return selectionMode;
			}
		}
		public VisualInteractivityController(IInteractivityClient selectionClient, DashboardItemVisualInteractivityWpfEventArgs args) : base(args.SelectionMode) {
			this.selectionClient = selectionClient;
			this.selectionMode = args.SelectionMode;
			this.enableHighlighting = args.EnableHighlighting;
			this.state = new DashboardItemState(args.DashboardItemName);
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			ProcessItems(axisPointTuples);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			ProcessItems(new AxisPointTuple[] { axisPointTuple });
		}
		void ProcessItems(IList<AxisPointTuple> axisPointTuples) {
			if(selectionMode == DashboardItemMasterFilterMode.None) {
				return;
			}
			// Appending happens only in Multiple mode with Ctrl or Shift held; e.g. with two
			// tuples selected, a Ctrl-click on one tuple leaves three, while a plain click leaves
			// just the clicked one.
			bool isMultiple = selectionMode == DashboardItemMasterFilterMode.Multiple && 
				(KeyboardHelper.IsControlPressed || KeyboardHelper.IsShiftPressed);
			if(!isMultiple) {
				selection.Clear();
			}
			selection.AddRange(axisPointTuples);
			UpdateLayout();
		}
		public override void ClearMasterFilter() {
			selection.Clear();
			UpdateLayout();
		}
		/// <summary>
		/// Returns the live list, so callers see later changes made by this controller.
		/// </summary>
		public override List<AxisPointTuple> GetCurrentMasterFilterValues() {
			return selection;
		}
		void UpdateLayout() {
			selectionClient.SetSelection(selection);
		}
		public override void Assign(InteractivityControllerBase controller) {
			VisualInteractivityController visualController = (VisualInteractivityController)controller;
			// The list is copied, so the two controllers do not share it, and is then pushed to
			// this controller's client; the item state is not copied.
			this.selection = new List<AxisPointTuple>(visualController.selection);
			UpdateLayout();
		}
	}
}
