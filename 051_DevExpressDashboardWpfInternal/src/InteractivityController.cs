/*
 * Routes a data item's user interactions, master filtering and drill-down, through one
 * InteractivityBehavior chosen at construction from the item's master filter mode, drill-down flag
 * and selection dimensions. InteractivityController forwards nearly every call and button-state
 * query to that behavior, and turns the behavior's DrillDownPerformed and MasterFilterSet events
 * into base-class state changes and notifications. InteractivityExtensions builds the filter
 * values shown for a DashboardItemState by merging drill-down and master filter tuples and
 * formatting each distinct value per dimension. It also tests item states for emptiness, copies
 * them, and compares item and dashboard states.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.Service;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class InteractivityController : ItemInteractivityController {
		/// <summary>
		/// Assigned only in the constructor, so the mode and drill-down flag read there decide the
		/// behavior for this controller's whole lifetime.
		/// </summary>
		readonly InteractivityBehavior interactivityBehavior;

		public InteractivityBehavior InteractivityBehavior { get { return interactivityBehavior; } }
		public override DashboardItemState ItemState {
			get { return interactivityBehavior.ItemState; }
			set { interactivityBehavior.ItemState = value; }
		}

		public override bool IsMultiSelectButtonVisible { get { return interactivityBehavior.IsMultiSelectButtonVisible; } }
		public override bool IsClearMasterFilterButtonVisible { get { return interactivityBehavior.IsClearMasterFilterButtonVisible; } }
		public override bool IsDrillUpButtonVisible { get { return interactivityBehavior.IsDrillUpButtonVisible; } }
		public override bool IsSelectElementButtonVisible { get { return interactivityBehavior.IsSelectElementButtonVisible; } }
		public override bool IsMultiSelectButtonEnabled { get { return interactivityBehavior.IsMultiSelectButtonEnabled; } }
		public override bool IsClearMasterFilterButtonEnabled { get { return interactivityBehavior.IsClearMasterFilterButtonEnabled; } }
		public override bool IsDrillUpButtonEnabled { get { return interactivityBehavior.IsDrillUpButtonEnabled; } }
		public override bool IsInteractivityEnabled { get { return interactivityBehavior.IsInteractivityEnabled; } }
		/// <summary>
		/// Drill-down counts as possible only when the behavior shows a drill-up button and
		/// CanDrillDown also agrees. Behaviors that hide that button never report drill-down.
		/// </summary>
		public override bool CanPerformDrillDown { get { return IsDrillUpButtonVisible && interactivityBehavior.CanDrillDown(); } }
		public override bool CanSetMasterFilter { get { return interactivityBehavior.IsSetMasterFilterEnabled; } }

		public InteractivityController(string[] targetAxis, IInteractivityClient interactivityClient, DataDashboardItem dataDashboardItem)
			:base(targetAxis, dataDashboardItem) {
			interactivityBehavior = CreateInteractivityBehavior(dataDashboardItem.MasterFilterMode, dataDashboardItem.IsDrillDownEnabled, interactivityClient, 
				dataDashboardItem.ComponentName, dataDashboardItem.SelectionDimensionList, targetAxis, dataDashboardItem.ElementContainer);
			// A drill-down inside the behavior is written into the base state through
			// SetDrillDownState. A master filter set by the behavior is re-raised as this
			// controller's event.
			interactivityBehavior.DrillDownPerformed += (s, e) => SetDrillDownState(e, true);
			interactivityBehavior.MasterFilterSet += (s, e) => RaiseMasterFilterSet();
		}

		/// <summary>
		/// No selection dimensions gives NonInteractivityBehavior whatever the mode. Single or
		/// Multiple picks the matching master filter behavior, or its drill-down variant when
		/// drill-down is on. Any other mode gives DrillDownInteractivityBehavior with drill-down,
		/// else NonInteractivityBehavior. Example: Multiple, drill-down on, two dimensions yields
		/// MultipleMasterFilterDrillDownInteractivityBehavior.
		/// </summary>
		InteractivityBehavior CreateInteractivityBehavior(DashboardItemMasterFilterMode masterFilterMode, bool isDrillDownEnabled, IInteractivityClient interactivityClient, 
			string itemName, IList<Dimension> interactivityDimensions, string[] targetAxis, IElementContainer elementContainer) {
			if (interactivityDimensions.Count == 0) {
				return new NonInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
			}
			switch (masterFilterMode) {
				case DashboardItemMasterFilterMode.Single:
					if (isDrillDownEnabled) {
						return new SingleMasterFilterDrillDownInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
					}
					return new SingleMasterFilterInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
				case DashboardItemMasterFilterMode.Multiple:
					if(isDrillDownEnabled) {
						return new MultipleMasterFilterDrillDownInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
					}
					return new MultipleMasterFilterInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
				default:
					if(isDrillDownEnabled) {
						return new DrillDownInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
					}
					return new NonInteractivityBehavior(interactivityClient, itemName, interactivityDimensions, targetAxis, elementContainer);
			}
		}
		public override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			interactivityBehavior.ProcessMouseClick(axisPointTuples);
		}
		public override void ProcessMouseDoubleClick(AxisPointTuple axisPointTuple) {
			interactivityBehavior.ProcessMouseDoubleClick(axisPointTuple);
		}
		public override void ClearMasterFilter() {
			interactivityBehavior.ClearMasterFilter();
			// Raised after the behavior has reset its values, so handlers observe the cleared
			// state.
			RaiseMasterFilterCleared();
		}
		public override List<AxisPointTuple> GetCurrentMasterFilterValues() {
			return interactivityBehavior.MasterFilterValues;
		}
		public override void DrillUp() {
			interactivityBehavior.DrillUp();
		}
		public override void DrillDown(AxisPointTuple tuple) {
			interactivityBehavior.DrillDown(tuple, true);
		}
		public override void SetMasterFilter(IList<AxisPointTuple> tuples) {
			interactivityBehavior.SetMasterFilter(tuples);
		}
		public override void SelectElement(string elementName) {
			interactivityBehavior.SelectElement(elementName);
		}
		public override void MultiSelect() {
			interactivityBehavior.MultiSelect();
		}
		public override void OnDataLoaded(MultiDimensionalData mDData) {
			interactivityBehavior.OnDataLoaded(mDData);
		}
		public override IList<DimensionFilterValues> GetMasterFilterValues() {
			return interactivityBehavior.GetMasterFilterValues();
		}
		public override void Assign(InteractivityControllerBase controller) {
			base.Assign(controller);
			// The argument must be an InteractivityController, or the cast throws
			// InvalidCastException. Base state is copied before the behavior's.
			interactivityBehavior.Assign(((InteractivityController)controller).interactivityBehavior);
		}
		protected override void FillDrillDownFilterValues(List<DimensionFilterValues> filterValues, List<object> drillDownValues) {
			interactivityBehavior.FillDrillDownFilterValues(filterValues, drillDownValues);
		}
	}

	public static class InteractivityExtensions {
		/// <summary>
		/// With drill-down and master filtering both on, each master filter tuple is prefixed with
		/// the drill-down path. Example: DrillDownValues ["2020"] and MasterFilterValues
		/// [["Q1"],["Q2"]] become [["2020","Q1"],["2020","Q2"]], formatted against the full
		/// dimension list with root paths.
		/// </summary>
		public static IList<DimensionFilterValues> GetMasterFilterValues(this DashboardItemState itemState, 
				IList<Dimension> interactivityDimensions, IInteractivityClient interactivityClient, bool isDrillDownEnabled, int drillDownLevel, bool isMasterFilterEnabled) {
			List<DimensionFilterValues> filterValues = new List<DimensionFilterValues>();
			if(isDrillDownEnabled) {
				if(isMasterFilterEnabled) {
					// With no master filter values, the drill-down path alone forms the single
					// tuple, so the drilled-into levels still show as filter values.
					List<object[]> values = (itemState.MasterFilterValues.Count <= 0) ? new List<object[]>() { itemState.DrillDownValues.ToArray() } :
						itemState.MasterFilterValues.Select(mf => {
							List<object> array = new List<object>();
							array.AddRange(itemState.DrillDownValues);
							array.AddRange(mf);
							return array.ToArray();
						}).ToList();
					FillMasterFilterValues(values, interactivityClient, interactivityDimensions, filterValues, true);
				} else {
					// Without master filtering, only the dimension at the current drill level is
					// used. drillDownLevel must be a valid index into interactivityDimensions, or
					// the indexer throws.
					FillMasterFilterValues(itemState.MasterFilterValues, interactivityClient, new List<Dimension>() { interactivityDimensions[drillDownLevel] }, filterValues, false);
				}
			} else {
				FillMasterFilterValues(itemState.MasterFilterValues, interactivityClient, interactivityDimensions, filterValues, false);
			}
			return filterValues;
		}
		/// <summary>
		/// An empty values list adds nothing. Otherwise, one DimensionFilterValues is added per
		/// dimension, holding the distinct values found at that tuple position, in first-seen
		/// order.
		/// </summary>
		public static void FillMasterFilterValues(this IList<object[]> values, IInteractivityClient interactivityClient, IList<Dimension> interactivityDimensions, List<DimensionFilterValues> filterValues, bool useRootPath) {
			if (values.Count > 0) {
				MultiDimensionalData multiDimensionalData = interactivityClient.MultiDimensionalData;
				// The first tuple's length caps the dimension count. Example: three dimensions but
				// two-value tuples give two entries, and shorter later tuples would make tuple[i]
				// throw.
				int count = Math.Min(interactivityDimensions.Count, values[0].Length);
				for (int i = 0; i < count; i++) {
					DimensionDescriptor dimensionDescriptor = multiDimensionalData.GetDimensionDescriptorByID(interactivityDimensions[i].UniqueId);
					DimensionFilterValues filterValue = new DimensionFilterValues() {
						Name = dimensionDescriptor.Name,
						Truncated = false,
						Values = new List<FormattableValue>()
					};
					List<object> valuesArray = new List<object>();
					for(int j = 0; j < values.Count; j++){
						object[] tuple = values[j];
						object value = tuple[i];
						// Repeated values are skipped. In the trace above, "2020" appears once for
						// the first dimension, while the second gets "Q1" and "Q2".
						if (!valuesArray.Contains(value)) {
							valuesArray.Add(value);
							// First throws InvalidOperationException if no axis contains the
							// dimension descriptor.
							string axisName = multiDimensionalData.Axes.Values.First(axis => axis.Dimensions.Contains(dimensionDescriptor)).Name;
							// With useRootPath, the axis point is found by the tuple's values up
							// to this level, e.g. ["2020","Q1"] for level 1. Otherwise it is found
							// by the lone value.
							AxisPoint tupleAxisPoint = multiDimensionalData.GetAxisPointByUniqueValues(axisName, useRootPath ? tuple.Take(i + 1).ToArray() : new object[] { value });
							DevExpress.DashboardCommon.ViewModel.ValueFormatViewModel format = dimensionDescriptor.InternalDescriptor.Format;
							filterValue.Values.Add(new FormattableValue() {
								Format = format,
								Type = MasterFilterValueType.Default,
								Value = tupleAxisPoint != null ? tupleAxisPoint.DisplayText : FormatterBase.CreateFormatter(format).Format(value)
							});
						}
					}
					filterValues.Add(filterValue);
				}
			}
		}
		/// <summary>
		/// A null state returns false. Otherwise the state is empty only when the range filter is
		/// empty, layer index is 0 and both value lists are null or empty.
		/// </summary>
		public static bool IsEmpty(this DashboardItemState state) {
			if (state == null) {
				return false;
			}
			if (!state.RangeFilterState.IsEmpty) {
				return false;
			}
			if (state.SelectedLayerIndex != 0) {
				return false;
			}
			if (state.MasterFilterValues != null && state.MasterFilterValues.Count > 0) {
				return false;
			}
			if (state.DrillDownValues != null && state.DrillDownValues.Count > 0) {
				return false;
			}
			return true;
		}
		/// <summary>
		/// A null second state is unequal. Master filter tuples and drill-down values are compared
		/// position by position with Equals, so the same values in another order are unequal.
		/// </summary>
		public static bool IsEquals(this DashboardItemState state, DashboardItemState itemState) {
			if (itemState == null) {
				return false;
			}
			if (!IsRangeEquals(state.RangeFilterState, itemState.RangeFilterState)) {
				return false;
			}
			if (state.SelectedLayerIndex != itemState.SelectedLayerIndex) {
				return false;
			}
			if (state.MasterFilterValues.Count != itemState.MasterFilterValues.Count) {
				return false;
			}
			for (int i = 0; i < state.MasterFilterValues.Count; i++) {
				for (int j = 0; j < state.MasterFilterValues[i].Length; j++) {
					if (!state.MasterFilterValues[i][j].Equals(itemState.MasterFilterValues[i][j])) {
						return false;
					}
				}
			}
			if (state.DrillDownValues.Count != itemState.DrillDownValues.Count) {
				return false;
			}
			for (int i = 0; i < state.DrillDownValues.Count; i++) {
				if (!state.DrillDownValues[i].Equals(itemState.DrillDownValues[i])) {
					return false;
				}
			}
			return true;
		}
		/// <summary>
		/// Both range states and their selections must be non-null. Bounds are compared with != on
		/// object, which is reference comparison, so equal boxed values held in separate objects
		/// are unequal.
		/// </summary>
		static bool IsRangeEquals(RangeFilterState state1, RangeFilterState state2) {
			if (state1.PeriodName != state2.PeriodName) {
				return false;
			}
			if (state1.Selection.Minimum != state2.Selection.Minimum) {
				return false;
			}
			if (state1.Selection.Maximum != state2.Selection.Maximum) {
				return false;
			}
			return true;
		}
		public static void Assign(this DashboardItemState state, DashboardItemState itemState) {
			state.SelectedLayerIndex = itemState.SelectedLayerIndex;
			// New lists are made so later adds or removes on one state leave the other alone,
			// though the object[] tuples inside are shared.
			state.MasterFilterValues = new List<object[]>(itemState.MasterFilterValues);
			state.DrillDownValues = new List<object>(itemState.DrillDownValues);
			// A fresh RangeFilterState and selection are built, so changing this state's bounds
			// later does not touch the source.
			state.RangeFilterState = new RangeFilterState() {
				PeriodName = itemState.RangeFilterState.PeriodName,
				Selection = new RangeFilterSelection(itemState.RangeFilterState.Selection.Minimum, itemState.RangeFilterState.Selection.Maximum)
			};
		}
		/// <summary>
		/// Parameters must match in count, order, name, type and value. Items are matched by
		/// ItemName rather than position.
		/// </summary>
		public static bool IsEquals(this DashboardState state, DashboardState newState) {
			if (newState == null) {
				return false;
			}
			// A null parameter list on either side, even on both, makes the states unequal.
			if (state.Parameters == null || newState.Parameters == null || state.Parameters.Count != newState.Parameters.Count) {
				return false;
			}
			for (int i = 0; i < state.Parameters.Count; i++) {
				if (state.Parameters[i].Name != newState.Parameters[i].Name) {
					return false;
				}
				if (state.Parameters[i].Type != newState.Parameters[i].Type) {
					return false;
				}
				if (!object.Equals(state.Parameters[i].Value, newState.Parameters[i].Value)) {
					return false;
				}
			}
			if (state.Items == null || newState.Items == null || state.Items.Count != newState.Items.Count) {
				return false;
			}
			for (int i = 0; i < state.Items.Count; i++) {
				// An item with no same-named counterpart yields null from FirstOrDefault, which
				// the item comparison treats as unequal.
				if (!IsEquals(state.Items[i], newState.Items.FirstOrDefault(ns => ns.ItemName == state.Items[i].ItemName))) {
					return false;
				}
			}
			return true;
		}
	}
}
