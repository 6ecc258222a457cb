/*
 * Base view model for one dashboard item in the WPF dashboard. For data items, Initialize creates
 * an interactivity controller, and most buttons, commands and master-filter or drill-down queries
 * are passed to it, falling back to false or null when there is none. Loading runs in two steps:
 * LoadData builds an XpfItemState (item state, master item states and any pending update type) and
 * hands it to LoadDataCore. OnLoadData then applies the result and defers OnDataLoaded to the
 * dashboard control's dispatcher. Selections pushed by the controller are held in
 * SetSelectionAction while IsLoading is true and run when loading completes. Export commands route
 * through the parent DashboardViewModel.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Input;
using System.Windows.Threading;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.Printing;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.POCO;
using DevExpress.DashboardWpf;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Dashboard;
using DevExpress.Xpf.Dashboard.Themes;
using DevExpress.Xpf.Editors.Helpers;
namespace DevExpress.DashboardWpf.Internal {
	public abstract class BaseDashboardItemViewModelXpf : BaseViewModelXpf, IDashboardItemViewModelXpf, IInteractivityClient, IDashboardInteractivityItem, IDashboardControlResourceSearcher, ILayoutItemViewModel, IMouseApiProvider {
		/// <summary>
		/// Name of ItemViewModel for DependsOnProperties, so ShowCaption is re-raised whenever
		/// ItemViewModel is replaced.
		/// </summary>
		public const string ItemViewModelPropertyName = "ItemViewModel";
		const string IsFullscreenModePropertyName = "IsFullscreenMode";
		const string AllowMaximizeDashboardItemsPropertyName = "AllowMaximizeDashboardItems";
		/// <summary>
		/// Set once in the constructor; used as the item's identity in state, events, export and
		/// fullscreen calls.
		/// </summary>
		readonly string itemName;
		DashboardItemDataInfo itemData;
		InteractivityControllerBase interactivityController;
		/// <summary>
		/// Both set in Update from the DashboardItem's group; parentGroupName drives
		/// IsMinimizeButtonVisible and showFilterValuesInTitle gates the interface
		/// GetMasterFilterValues.
		/// </summary>
		string parentGroupName;
		bool showFilterValuesInTitle;
		public abstract DashboardItemType ItemType { get; }
		public abstract DashboardLayoutItem CreateLayoutItem();
		public bool IsMultiSelectButtonVisible { get { return false; } }
		public bool IsClearMasterFilterButtonVisible { get { return interactivityController != null ? interactivityController.IsClearMasterFilterButtonVisible : false; } }
		public virtual bool IsDrillUpButtonVisible { get { return interactivityController != null ? interactivityController.IsDrillUpButtonVisible : false; } }
		public bool IsSelectElementButtonVisible { get { return interactivityController != null ? interactivityController.IsSelectElementButtonVisible : false; } }
		public virtual bool IsInitialExtentButtonVisible { get { return false; } }
		public virtual bool IsExportToExcelButtonVisible { get { return AllowPrintDashboardItems; } }
		/// <summary>
		/// False both for the base null and for an empty array, so only subclasses that return at
		/// least one period name show the selector.
		/// </summary>
		public bool IsDateTimePeriodVisible { get { return DateTimePeriodNames != null && DateTimePeriodNames.Length > 0; } }
		public virtual bool ShowBorder { get { return true; } }
		public virtual bool AllowPrintDashboardItems { get; set; }
		public virtual bool AllowMaximizeDashboardItems { get; set; }
		public virtual bool IsLoading { get; set; }
		public virtual bool IsLoaded { get; set; }
		public virtual bool IsFullscreenMode { get; set; }
		public bool IsItemWidthSet { get; set; }
		public bool IsItemHeightSet { get; set; }
		public virtual GridLength ItemWidth { get; set; }
		public virtual GridLength ItemHeight { get; set; }
		public string DashboardItemName { get { return itemName; } }
		[DependsOnProperties(ItemViewModelPropertyName)]
		public virtual bool ShowCaption { get { return ItemViewModel.ShowCaption; } }
		public string Caption { get; private set; }
		public override string ExportTitle { get { return ItemViewModel.Caption; } }
		public DashboardItemState ItemState {
			get { return interactivityController != null ? interactivityController.ItemState : null; }
			set {
				if(interactivityController != null)
					interactivityController.ItemState = value;
			}
		}
		public virtual DashboardItemViewModel ItemViewModel { get; set; }
		public MultiDimensionalData MultiDimensionalData { get { return itemData.MDData; } }
		public bool IsInteractivityEnabled { get { return interactivityController != null ? interactivityController.IsInteractivityEnabled : false; } }
		public bool IsHighlightEnabled { get { return interactivityController != null ? interactivityController.IsHighlightEnabled : false; } }
		public bool HasSelection {
			get {
				// In Single master-filter mode a selection is always reported. The && keeps
				// MasterFilterMode, which reads the controller without a null check, from running
				// when there is no controller.
				if(interactivityController != null && MasterFilterMode == DashboardItemMasterFilterMode.Single)
					return true;
				DashboardItemState itemState = ItemState;
				// Otherwise a selection exists when the state holds at least one master filter
				// value or a non-empty range filter; no state means no selection.
				return itemState != null ? itemState.MasterFilterValues.Count > 0 || !itemState.RangeFilterState.IsEmpty : false;
			}
		}
		public DashboardViewModelXpf DashboardViewModel { get { return this.GetParentViewModel<DashboardViewModelXpf>(); } }
		public virtual string[] DateTimePeriodNames { get { return null; } }
		public virtual object DateTimePeriodSelectedItem { get; set; }
		[DependsOnProperties(IsFullscreenModePropertyName, AllowMaximizeDashboardItemsPropertyName)]
		public virtual bool IsMaximizeButtonVisible { get { return AllowMaximizeDashboardItems && !IsFullscreenMode; } }
		/// <summary>
		/// Minimize is hidden when the dashboard's maximized item name equals this item's parent
		/// group name, so an item shown inside its maximized group does not offer its own minimize.
		/// </summary>
		[DependsOnProperties(IsFullscreenModePropertyName, AllowMaximizeDashboardItemsPropertyName)]
		public virtual bool IsMinimizeButtonVisible { get { return AllowMaximizeDashboardItems && IsFullscreenMode && DashboardViewModel.DashboardControl.MaximizedDashboardItemName != parentGroupName; } }
		/// <summary>
		/// One axis named "Default" unless overridden. GetTuple splits flat row values across these
		/// axes in order, and GetDataSet only works when there is exactly one.
		/// </summary>
		protected virtual string[] TargetAxis { get { return new string[] { "Default" }; } }
		protected DashboardItemMasterFilterMode MasterFilterMode { get { return interactivityController.MasterFilterMode; } }
		protected PostponedAction SetSelectionAction { get; set; }
		internal InteractivityControllerBase InteractivityController {
			get { return interactivityController; }
		}
		DashboardItemDataInfo IDashboardInteractivityItem.ItemData {
			get { return ItemData; }
		}
		protected DashboardItemDataInfo ItemData {
			get { return itemData; }
			private set {
				itemData = value;
			}
		}
		DashboardItemDataInfo IDashboardInteractivityItem.CompleteItemData { get { return CompleteItemData; } }
		protected virtual DashboardItemDataInfo CompleteItemData { get { return ItemData; } }
		bool IDashboardInteractivityItem.IsCompleteDataNeeded { get { return IsCompleteDataNeeded; } }
		protected virtual bool IsCompleteDataNeeded { get { return true; } }
		protected virtual bool IsVisualInteractivitySupported { get { return false; } }
		public event EventHandler<ViewModelChangeEventArgs> Changed;
		public event EventHandler OnLoaded;
		public event DrillActionEventHandler DrillDownPerformed;
		public event DrillActionEventHandler DrillUpPerformed;
		public event MasterFilterClearedEventHandler MasterFilterCleared;
		public event MasterFilterSetEventHandler MasterFilterSet;
		public event DashboardItemMouseWpfEventHandler ItemMouseWheel;
		public event DashboardItemMouseWpfEventHandler ItemMouseEnter;
		public event DashboardItemMouseWpfEventHandler ItemMouseLeave;
		public event DashboardItemMouseActionWpfEventHandler ItemMouseDoubleClick;
		public event DashboardItemMouseActionWpfEventHandler ItemMouseUp;
		public event DashboardItemMouseActionWpfEventHandler ItemMouseDown;
		public event DashboardItemMouseActionWpfEventHandler ItemMouseMove;
		public event DashboardItemVisualInteractivityWpfEventHandler ItemVisualInteractivity;
		public event DashboardItemSelectionChangedWpfEventHandler ItemSelectionChanged;
		/// <summary>
		/// Update type requested by the last RaiseChanged; null means GetXpfState uses All.
		/// CompleteLoadData clears it so each request applies to one load only.
		/// </summary>
		XpfItemDataUpdateType? updateType = null;
		protected BaseDashboardItemViewModelXpf(object parent, string itemName) {
			this.SetParentViewModel(parent);
			this.itemName = itemName;
			// The postponed action's condition is IsLoading, so selections pushed while data is
			// loading wait until CompleteLoadData forces them.
			SetSelectionAction = new PostponedAction(() => IsLoading);
			ItemWidth = CreateDefaultWidth();
			ItemHeight = CreateDefaultHeight();
			// Reset after assigning the defaults so only later changes through
			// OnItemWidthChanged/OnItemHeightChanged count as explicitly set sizes.
			IsItemWidthSet = false;
			IsItemHeightSet = false;
		}
		protected virtual GridLength CreateDefaultWidth() {
			return new GridLength(1, GridUnitType.Star);
		}
		protected virtual GridLength CreateDefaultHeight() {
			return new GridLength(1, GridUnitType.Star);
		}
		public bool CanClearMasterFilter() { return interactivityController != null ? interactivityController.IsClearMasterFilterButtonEnabled : false; }
		public bool CanDrillUp() { return interactivityController != null ? interactivityController.IsDrillUpButtonEnabled : false; }
		public bool AllowDrillDown() { return interactivityController != null ? interactivityController.CanPerformDrillDown : false; }
		public virtual bool AllowSetMasterFilter() { return interactivityController != null ? interactivityController.CanSetMasterFilter : false; }
		public virtual bool AllowSetMultiValueMasterFilter() {
			return interactivityController != null ? interactivityController.IsMultiSelectButtonVisible : false;
		}
		public bool CanMultiSelect(object arg) { return interactivityController != null ? interactivityController.IsMultiSelectButtonEnabled : false; }
		public virtual bool CanInitialExtent() { return true; }
		public virtual bool CanMaximizeItem() { return !IsFullscreenMode; }
		public virtual bool CanMinimizeItem() { return IsFullscreenMode; }
		public virtual bool CanExportToExcel() { return true; }
		/// <summary>
		/// The subclass hook runs before the controller clears its values, so overrides still see
		/// the old selection.
		/// </summary>
		public void ClearMasterFilter() {
			OnClearMasterFilter();
			ClearMasterFilterValues();
		}
		public virtual void InitialExtent() { }
		public virtual void MaximizeItem() {
			DashboardViewModel.DashboardControl.SetFullscreenItem(DashboardItemName);
		}
		public virtual void MinimizeItem() {
			DashboardViewModel.DashboardControl.SetFullscreenItem(null);
		}
		public void DrillUp() {
			if(interactivityController != null)
				interactivityController.DrillUp();
		}
		public void DrillDown(IEnumerable<object> row) {
			if(interactivityController != null)
				interactivityController.DrillDown(GetTuple(row));
		}
		public void SetMasterFilter(IEnumerable<IEnumerable<object>> rows) {
			if(interactivityController != null)
				interactivityController.SetMasterFilter(GetTuples(rows));
		}
		public virtual void SetUserMasterFilter(IEnumerable<IEnumerable<object>> rows) {
			// With two or more rows the existing filter is cleared first and then set to the new
			// rows; a single row (or none) goes straight to SetMasterFilter.
			if(rows.Count() > 1)
				ClearMasterFilter();
			SetMasterFilter(rows);
		}
		public List<AxisPointTuple> GetCurrentMasterFilterValues() {
			return interactivityController != null ? interactivityController.GetCurrentMasterFilterValues() : null;
		}
		public void MultiSelect(object arg) {
			OnMultiSelect();
			if(interactivityController != null)
				interactivityController.MultiSelect();
		}
		public void SelectElement(object arg) {
			if(interactivityController != null)
				interactivityController.SelectElement((string)arg);
		}
		public void ExportToPdf() {
			DashboardViewModel.ExportViewModel.ElementModel = this;
			DashboardViewModel.ExportViewModel.ExportFormat = DashboardExportFormat.PDF;
			DashboardViewModel.ExportViewModel.ShowOptions();
		}
		public void ExportToImage() {
			DashboardViewModel.ExportViewModel.ElementModel = this;
			DashboardViewModel.ExportViewModel.ExportFormat = DashboardExportFormat.Image;
			DashboardViewModel.ExportViewModel.ShowOptions();
		}
		public void ExportToExcel() {
			DashboardViewModel.ExportViewModel.ElementModel = this;
			DashboardViewModel.ExportViewModel.ExportFormat = DashboardExportFormat.Excel;
			DashboardViewModel.ExportViewModel.ShowOptions();
		}
		public override void ExportTo(DashboardExportFormat dashboardExportFormat, string fileName, IDashboardExportOptions options, string caption, Size size) {
			// An empty size, which GetExportSize returns when no ILayoutItemSizeService is
			// available, makes the export a no-op. Width and height are truncated to whole pixels.
			if(size.IsEmpty)
				return;
			DashboardViewModel.PerformExport(fileName, DashboardItemName, dashboardExportFormat, DashboardExportMode.SingleItem, options, (int)size.Width, (int)size.Height);
		}
		public override Size GetExportSize() {
			ILayoutItemSizeService service = this.GetService<ILayoutItemSizeService>();
			return service != null ? new Size(service.ActualWidth, service.ActualHeight) : Size.Empty;
		}
		public void UpdateCaption() {
			// Depends on ItemViewModel being set; the caption gets the controller's drill-down
			// text appended when there is a controller.
			Caption = GetItemCaption(ItemViewModel.Caption);
			RaisePropertyChanged("Caption");
		}
		public virtual void Update(XpfItemModel itemModel) {
			DashboardItem item = itemModel.DashboardItem;
			parentGroupName = item.GroupName;
			// Filter values appear in the title when the item is ungrouped or its group acts as a
			// master filter; otherwise the interface GetMasterFilterValues returns an empty list.
			showFilterValuesInTitle = item.Group == null || item.Group.InteractivityOptions.IsMasterFilter;
			ItemViewModel = item.CreateViewModel();
			UpdateCaption();
		}
		public void Initialize(XpfItemModel itemModel) {
			// Only data dashboard items get an interactivity controller; for other items every
			// controller-backed query returns false or null.
			DataDashboardItem dataItem = itemModel.DashboardItem as DataDashboardItem;
			if(dataItem != null) {
				interactivityController = CreateInteractivityController(dataItem);
				interactivityController.DrillDownPerformed += (s, e) => {
					// The event carries the drill level as the number of drill values, plus a data
					// set that pairs those values with the first dimension names of the single
					// target axis.
					DrillActionEventArgs args = new DrillActionEventArgs(DashboardItemName, e.DrillDownValues.Count(), GetDataSet(e.DrillDownValues));
					if(e.IsDrillUp)
						DrillUpPerformed(this, args);
					else
						DrillDownPerformed(this, args);
				};
				interactivityController.MasterFilterCleared += (s, e) => {
					MasterFilterCleared(s, new MasterFilterClearedEventArgs(DashboardItemName));
				};
				interactivityController.MasterFilterSet += (s, e) => {
					MasterFilterSet(s, new MasterFilterSetEventArgs(DashboardItemName, GetCurrentSelection(), GetCurrentRange()));
				};
			}
			// Runs after the controller exists so that UpdateCaption can include its drill-down
			// text.
			Update(itemModel);
		}
		public void ActualizeInteractivityController() {
			// Asks ItemVisualInteractivity handlers whether to enable highlighting or selection.
			// This only happens for subclasses that support visual interactivity and when the
			// current controller's interactivity is off.
			if(IsVisualInteractivitySupported && !interactivityController.IsInteractivityEnabled && ItemVisualInteractivity != null) {
				DashboardItemVisualInteractivityWpfEventArgs args = new DashboardItemVisualInteractivityWpfEventArgs(this);
				ItemVisualInteractivity(this, args);
				// The controller is replaced only when a handler turned on highlighting or chose a
				// selection mode other than None; otherwise the existing controller stays.
				if(args.EnableHighlighting || args.SelectionMode != DashboardItemMasterFilterMode.None)
					interactivityController = CreateVisualInteractivityController(args);
			}
		}
		public void AssignVisualInteractivity(VisualInteractivityController target) {
			// Copies settings only when the current controller is a visual one (from
			// ActualizeInteractivityController) and a target is supplied.
			VisualInteractivityController controller = interactivityController as VisualInteractivityController;
			if(controller != null && target != null)
				controller.Assign(target);
		}
		protected virtual VisualInteractivityController CreateVisualInteractivityController(DashboardItemVisualInteractivityWpfEventArgs eventArgs) {
			return new VisualInteractivityController(this, eventArgs);
		}
		public DashboardDataSet GetCurrentSelection() {
			List<AxisPointTuple> currentValues = GetCurrentMasterFilterValues();
			// Null when there is no controller; an empty data set when the controller reports no
			// filter values.
			if(currentValues == null)
				return null;
			if(currentValues.Count == 0)
				return new DashboardDataSet(new DashboardDataSetInternal());
			// Column names come from the first tuple only. For each axis the root-path dimension
			// names are skipped up to the axis drill-down level. For example, names [Country,
			// City] with one drilled value leave just City.
			IEnumerable<string> axis = currentValues[0].AvailableAxisNames;
			List<string> names = new List<string>();
			foreach(string axisName in axis) {
				var axisPoint = currentValues[0].GetAxisPoint(axisName);
				string[] dimensionNames = axisPoint.RootPath.Select((AxisPoint p) => { return p.Dimension.Name; }).ToArray();
				int drillDownLevel = GetDrillDownLevel(axisName);
				for(int i = drillDownLevel; i < dimensionNames.Length; i++) {
					names.Add(dimensionNames[i]);
				}
			}
			DashboardDataSetInternal data = new DashboardDataSetInternal(names);
			foreach(var row in currentValues) {
				var rowValues = new List<object>();
				foreach(string axisName in row.AvailableAxisNames) {
					// Each row's unique values are trimmed by the same drill level per axis, so
					// the row lines up with the column names built above.
					var value = row.GetAxisPoint(axisName).RootPath.Select((AxisPoint p) => { return p.UniqueValue; }).ToArray();
					int drillDownLevel = GetDrillDownLevel(axisName);
					for(int i = drillDownLevel; i < value.Length; i++) {
						rowValues.Add(value[i]);
					}
				}
				data.AddRow(rowValues);
			}
			return new DashboardDataSet(data);
		}
		/// <summary>
		/// The drill level is the count of drill values stored for the axis, or 0 when the axis has
		/// not been drilled.
		/// </summary>
		int GetDrillDownLevel(string axisName) {
			int level = 0;
			Dictionary<string, IList> state = GetDrillDownState();
			IList values = null;
			if(state.TryGetValue(axisName, out values)) {
				level = values.Count;
			}
			return level;
		}
		DashboardDataSet GetDataSet(IEnumerable<object> values) {
			// Needs a non-empty value list and exactly one target axis; otherwise the drill event
			// carries a null data set.
			if(values == null || !values.Any() || TargetAxis.Count() != 1)
				return null;
			int count = values.Count();
			// Pairs values with dimension names by position. For example, two values take the
			// names of the axis's first two dimensions.
			List<string> names = MultiDimensionalData.GetDimensions(TargetAxis.Single()).Take(count).Select((DimensionDescriptor descriptor) => { return descriptor.Name; }).ToList();
			DashboardDataSetInternal data = new DashboardDataSetInternal(names, new List<object>(values));
			return new DashboardDataSet(data);
		}
		public void OnItemWidthChanged() {
			IsItemWidthSet = true;
		}
		public void OnItemHeightChanged() {
			IsItemHeightSet = true;
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(IList<AxisPoint> targetValues, IList<string> dataMembers) {
			if(MultiDimensionalData == null)
				return null;
			// Target axis points are split into pivot column values and pivot row values by
			// comparing each point's axis name with the metadata axis names.
			IList columnValues = ExtractValues(true, targetValues);
			IList rowValues = ExtractValues(false, targetValues);
			return GetUnderlyingData(columnValues, rowValues, dataMembers != null ? dataMembers.ToList() : null);
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(IList<UnderlyingDataTargetValue> targetValues, IList<string> dataMembers) {
			if(MultiDimensionalData == null)
				return null;
			// Same split as the AxisPoint overload, but values are matched to the axis dimensions
			// by dimension ID.
			IList columnValues = ExtractValues(true, targetValues);
			IList rowValues = ExtractValues(false, targetValues);
			return GetUnderlyingData(columnValues, rowValues, dataMembers != null ? dataMembers.ToList() : null);
		}
		protected virtual ExpandingModel GetUnderlyingExpandingModel(IList columnValues, IList rowValues) {
			return null;
		}
		DashboardUnderlyingDataSet GetUnderlyingData(IList columnValues, IList rowValues, IList untypedColumnNames) {
			// The underlying-data query uses the current master item states for this item and any
			// expanding model a subclass supplies.
			XpfItemState xpfState = GetXpfState(DashboardViewModel.GetMasterItemsState(DashboardItemName));
			xpfState.Expand = GetUnderlyingExpandingModel(columnValues, rowValues);
			return XpfDataService.GetUnderlyingData(xpfState, columnValues, rowValues, untypedColumnNames);
		}
		public virtual RangeFilterSelection GetCurrentRange() {
			return null;
		}
		public void LoadData(List<DashboardItemState> masterItemsStates) {
			// The returned info is stored as ItemData right away; the base LoadDataCore returns
			// null, so subclasses provide the actual load.
			ItemData = LoadDataCore(GetXpfState(masterItemsStates));
		}
		public DashboardItemState OnLoadData(DashboardItemDataInfo dataInfo) {
			// With no data, loading is marked complete at once, and neither OnDataLoaded nor the
			// OnLoaded event runs.
			if(dataInfo == null) {
				CompleteLoadData();
				return ItemState;
			}
			if(interactivityController != null)
				interactivityController.OnDataLoaded(dataInfo.MDData);
			ItemViewModel = dataInfo.ViewModel;
			UpdateCaption();
			// Queued with BeginInvoke on the dashboard control's dispatcher, so OnDataLoaded,
			// CompleteLoadData and OnLoaded run later and the ItemState returned below predates
			// them.
			DashboardViewModel.DashboardControl.Dispatcher.BeginInvoke(new Action<DashboardItemDataInfo>((x) => {
				OnLoadDataInternal(x);
			}), dataInfo);
			return ItemState;
		}
		protected void OnLoadDataInternal(DashboardItemDataInfo dataInfo) {
			OnDataLoaded(dataInfo);
			CompleteLoadData();
			if(OnLoaded != null)
				OnLoaded(this, EventArgs.Empty);
		}
		void CompleteLoadData() {
			// Forces the queued selection before IsLoading is cleared. updateType is reset so the
			// next GetXpfState falls back to All.
			SetSelectionAction.PerformForce();
			IsLoading = false;
			IsLoaded = true;
			updateType = null;
		}
		string GetItemCaption(string caption) {
			string result = null;
			if(interactivityController != null)
				result = interactivityController.GetDrillDownText();
			// When there is no controller the result is null and concatenation leaves the caption
			// unchanged.
			return caption + result;
		}
		protected XpfItemState GetXpfState(List<DashboardItemState> masterItemsStates) {
			// Uses the update type from the last RaiseChanged if one is pending, otherwise
			// requests all data.
			return new XpfItemState(itemName, ItemState, masterItemsStates, updateType ?? XpfItemDataUpdateType.All);
		}
		protected virtual void SetItemData(DashboardItemDataInfo itemData, DashboardItemDataInfo completeItemData) {
			ItemData = itemData;
		}
		protected virtual InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
			return new InteractivityController(TargetAxis, this, dataDashboardItem);
		}
		protected virtual DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return null;
		}
		protected virtual void OnDataLoaded(DashboardItemDataInfo result) { }
		protected virtual void OnMultiSelect() { }
		protected virtual void OnClearMasterFilter() { }
		public void SelectDateTimePeriod(string dateTimePeriodName) {
			DateTimePeriodSelectedItem = dateTimePeriodName;
		}
		protected virtual void OnDateTimePeriodSelectedItemChanged(object newValue) { }
		protected void ClearMasterFilterValues() {
			if(interactivityController != null)
				interactivityController.ClearMasterFilter();
		}
		protected bool CheckMouseButtonEventArgs(MouseButtonEventArgs args) {
			// Only left-button double clicks are passed to the controller by
			// ProcessMouseDoubleClick.
			return args.ChangedButton == MouseButton.Left;
		}
		protected virtual void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			// Null or empty tuple lists are ignored before they reach the controller.
			if(axisPointTuples == null || !axisPointTuples.Any())
				return;
			if(interactivityController != null)
				interactivityController.ProcessMouseClick(axisPointTuples);
		}
		protected void ProcessMouseDoubleClick(MouseButtonEventArgs args, AxisPointTuple axisPointTuple) {
			if(interactivityController != null && CheckMouseButtonEventArgs(args))
				interactivityController.ProcessMouseDoubleClick(axisPointTuple);
		}
		protected Dictionary<string, IList> GetDrillDownState() {
			return interactivityController != null ? interactivityController.GetDrillDownState() : null;
		}
		protected virtual void SetSelection(List<AxisPointTuple> values) {
		}
		/// <summary>
		/// The update type is stored before Changed is raised, so a reload started by a handler
		/// builds its state with this type.
		/// </summary>
		protected void RaiseChanged(bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate, XpfItemDataUpdateType updateType = XpfItemDataUpdateType.All) {
			this.updateType = updateType;
			if(Changed != null)
				Changed(this, new ViewModelChangeEventArgs(itemName, selectMasterFilterItem, selectAffectedItems, forceUpdate));
		}
		IList<ClusterDto> IInteractivityClient.ClustersContent {
			get {
				if(ItemData == null)
					return null;
				return ItemData.ClustersContent;
			}
		}
		void IInteractivityClient.SetSelection(List<AxisPointTuple> values) {
			// Runs at once or waits in the postponed action, depending on IsLoading. Either way
			// the subclass selection hook runs before the ItemSelectionChanged event.
			SetSelectionAction.PerformPostpone(() => {
				SetSelection(values);
				OnItemSelectionChanged(values);
			});
		}
		void IInteractivityClient.RaiseInteractivityPerformed(bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate) {
			RaiseChanged(selectMasterFilterItem, selectAffectedItems, forceUpdate, XpfItemDataUpdateType.All);
		}
		protected virtual IList<DimensionFilterValues> GetMasterFilterValues() {
			// Returns an empty list before the first load completes or when the item has no
			// controller.
			if(!IsLoaded || interactivityController == null)
				return new List<DimensionFilterValues>();
			return interactivityController.GetMasterFilterValues();
		}
		IList<DimensionFilterValues> IDashboardInteractivityItem.GetMasterFilterValues() {
			if(!showFilterValuesInTitle)
				return new List<DimensionFilterValues>();
			return GetMasterFilterValues();
		}
		void IDashboardInteractivityItem.SetItemData(DashboardItemDataInfo itemData, DashboardItemDataInfo completeItemData) {
			SetItemData(itemData, completeItemData);
		}
		bool IDashboardInteractivityItem.Assign(IDashboardInteractivityItem item) {
			if(interactivityController != null) {
				DashboardItemState state = interactivityController.ItemState;
				if(state != null) {
					// Both states must belong to the same item name; a mismatch throws instead of
					// copying state across items.
					if(state.ItemName != item.ItemState.ItemName)
						throw new InvalidOperationException(string.Format("The {0} dashboard item has the invalid DashboardItemState.ItemName property value", itemName));
					// The other item's controller is copied only when the states differ, and true
					// reports that a change was applied. The cast requires the other item to
					// derive from this base class.
					if(!state.IsEquals(item.ItemState)) {
						interactivityController.Assign(((BaseDashboardItemViewModelXpf)item).interactivityController);
						return true;
					}
				}
			}
			return false;
		}
		void IDashboardInteractivityItem.AssignClientState(IDashboardInteractivityItem item) {
			AssignClientState(item);
		}
		protected virtual void AssignClientState(IDashboardInteractivityItem item) {
		}
		object IDashboardControlResourceSearcher.FindResource(DashboardControlThemeKeys key) {
			// Resolves a themed resource on the dashboard control, using the editor theme name of
			// that control.
			return DashboardViewModel.DashboardControl.FindResource(new DashboardControlThemeKeyExtension() { ResourceKey = key, ThemeName = GetThemeName() });
		}
		protected string GetThemeName() {
			return ThemeHelper.GetEditorThemeName(DashboardViewModel.DashboardControl);
		}
		AxisPointTuple GetTuple(IEnumerable<object> value) {
			IList<AxisPoint> tupleValues = new List<AxisPoint>();
			int currentIndex = 0;
			foreach(string axisName in TargetAxis) {
				// The flat value list is cut into consecutive slices sized by each target axis's
				// dimension count. For example, axes of 2 and 1 dimensions split [a, b, c] into
				// [a, b] and [c].
				int axisDimensionCount = MultiDimensionalData.GetAxis(axisName).Dimensions.Count;
				List<object> dimensionValues = value.Skip(currentIndex).Take(axisDimensionCount).ToList();
				currentIndex += axisDimensionCount;
				AxisPoint axisPoint = GetAxisPoint(axisName, dimensionValues);
				if(axisPoint != null)
					tupleValues.Add(axisPoint);
			}
			// Axes whose point lookup gives null are left out; null is returned when no axis
			// matched.
			return tupleValues.Count > 0 ? new AxisPointTuple(tupleValues) : null;
		}
		protected List<AxisPointTuple> GetTuples(IEnumerable<IEnumerable> values) {
			List<AxisPointTuple> tupleValues = new List<AxisPointTuple>();
			// Each element is cast to IEnumerable<object> by the foreach, and rows that give no
			// tuple are dropped.
			foreach(IEnumerable<object> value in values) {
				AxisPointTuple axisPointTuple = GetTuple(value);
				if(axisPointTuple != null)
					tupleValues.Add(axisPointTuple);
			}
			return tupleValues;
		}
		public AxisPoint GetAxisPoint(string axisName, IList dimensionValues) {
			// Returns null when the data is empty. A null list, or a list whose only entry is
			// null, means the axis root.
			if(!MultiDimensionalData.IsEmpty) {
				if(dimensionValues == null || dimensionValues.Count == 1 && dimensionValues[0] == null) {
					return MultiDimensionalData.GetAxisRoot(axisName);
				} else {
					// Otherwise the values are extended through DataUtils.GetFullValue using the
					// current drill-down state, then looked up by unique values.
					IList<object> fullValues = DataUtils.GetFullValue(axisName, dimensionValues, GetDrillDownState());
					return MultiDimensionalData.GetAxisPointByUniqueValues(axisName, fullValues.ToArray());
				}
			}
			return null;
		}
		public override IList<string> GetExcelProperties() {
			return ExcelPropertiesContainer.ExportToExcelItemOptions;
		}
		protected void RaiseMouseUp() {
			// The parameterless raise methods pass a null data-point delegate to the event args.
			RaiseMouseUp(null);
		}
		protected void RaiseMouseUp(Func<DataPointInfo> getDataPointInfo) {
			if(ItemMouseUp != null)
				ItemMouseUp(this, new DashboardItemMouseActionWpfEventArgs(this, getDataPointInfo));
		}
		protected void RaiseMouseDown() {
			RaiseMouseDown(null);
		}
		protected void RaiseMouseDown(Func<DataPointInfo> getDataPointInfo) {
			if(ItemMouseDown != null)
				ItemMouseDown(this, new DashboardItemMouseActionWpfEventArgs(this, getDataPointInfo));
		}
		protected void RaiseMouseMove() {
			RaiseMouseMove(null);
		}
		protected void RaiseMouseMove(Func<DataPointInfo> getDataPointInfo) {
			if(ItemMouseMove != null)
				ItemMouseMove(this, new DashboardItemMouseActionWpfEventArgs(this, getDataPointInfo));
		}
		protected void RaiseMouseDoubleClick() {
			RaiseMouseDoubleClick(null);
		}
		protected void RaiseMouseDoubleClick(Func<DataPointInfo> getDataPointInfo) {
			if(ItemMouseDoubleClick != null)
				ItemMouseDoubleClick(this, new DashboardItemMouseActionWpfEventArgs(this, getDataPointInfo));
		}
		public void OnItemMouseWheel(EventToCommandEventArgs args) {
			if(ItemMouseWheel != null)
				ItemMouseWheel(this, new DashboardItemMouseWpfEventArgs(DashboardItemName));
		}
		public void OnItemMouseEnter(EventToCommandEventArgs args) {
			if(ItemMouseEnter != null)
				ItemMouseEnter(this, new DashboardItemMouseWpfEventArgs(DashboardItemName));
		}
		public void OnItemMouseLeave(EventToCommandEventArgs args) {
			if(ItemMouseLeave != null)
				ItemMouseLeave(this, new DashboardItemMouseWpfEventArgs(DashboardItemName));
		}
		protected void OnItemSelectionChanged(List<AxisPointTuple> selection) {
			OnItemSelectionChanged(() => { return selection; });
		}
		protected void OnItemSelectionChanged(Func<List<AxisPointTuple>> selection) {
			// The selection delegate is evaluated only when a handler is subscribed.
			if(ItemSelectionChanged != null)
				ItemSelectionChanged(this, new DashboardItemSelectionChangedWpfEventArgs(DashboardItemName, selection()));
		}
		IList ExtractValues(bool isColumn, IList<AxisPoint> points) {
			MultiDimensionalMetadata metadata = MultiDimensionalData.Metadata;
			string axis = isColumn ? metadata.PivotColumnAxisName : metadata.PivotRowAxisName;
			List<object> values = new List<object>();
			foreach(AxisPoint point in points) {
				// Only the first point on the requested axis is used; each dimension with a value
				// adds its unique value. Returns null when no point is on that axis.
				if(point != null && point.AxisName == axis) {
					foreach(DimensionDescriptor descriptor in point.GetDimensions()) {
						DimensionValue value = point.GetDimensionValue(descriptor);
						if(value != null)
							values.Add(value.UniqueValue);
					}
					return values;
				}
			}
			return null;
		}
		IList ExtractValues(bool isColumn, IList<UnderlyingDataTargetValue> values) {
			MultiDimensionalMetadata metadata = MultiDimensionalData.Metadata;
			string axis = isColumn ? metadata.PivotColumnAxisName : metadata.PivotRowAxisName;
			if(string.IsNullOrEmpty(axis) || values == null)
				return null;
			DimensionDescriptorInternalCollection dimensions = metadata.DimensionDescriptors[axis];
			IList result = new List<object>();
			// Walks the axis dimensions in order and stops at the first one without a matching
			// target value, so the result is a leading prefix. For example, values for A and C
			// over dimensions A, B, C give only A's value.
			foreach(DimensionDescriptorInternal descriptor in dimensions) {
				bool found = false;
				foreach(UnderlyingDataTargetValue targetValue in values) {
					if(targetValue.DimensionID == descriptor.ID) {
						result.Add(targetValue.Value);
						found = true;
						break;
					}
				}
				if(!found)
					break;
			}
			return result.Count > 0 ? result : null;
		}
		protected IList GetDataPointPath(AxisPoint point) {
			// While drill-up is available, only the point's own unique value is returned;
			// otherwise every unique value along its root path is returned.
			return CanDrillUp() ? new object[] { point.UniqueValue } : point.RootPath.Select(p => p.UniqueValue).ToList();
		}
	}
}
