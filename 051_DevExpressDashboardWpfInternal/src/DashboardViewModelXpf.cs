/*
 * Builds a tree of item view models from the data service layout and keeps two name-keyed
 * registries of them. It also forwards every item's events through its own events, and leaves
 * loading and invalidation to a dependency controller. When that controller signals a change, the
 * title's master filter values and the changed item's caption are refreshed. When it signals a
 * data load, the control is invalidated. Export, printing and state snapshots gather dashboard
 * parameters and item states from the interactivity registry. Layout save and load convert between
 * the docking layout tree and a DashboardPane tree, and they assume DashboardControl is assigned.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Layout;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardWpf;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using DevExpress.Mvvm.UI;
using DevExpress.Xpf.Docking;
using DevExpress.XtraPrinting;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Xml.Linq;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardViewModelXpf : BaseViewModelXpf, IBaseDashboardViewModel, IDashboardInteractivityItemProvider {
		BindableBase IBaseDashboardViewModel.Title { get { return Title; } }
		IDashboardItemWrapper IBaseDashboardViewModel.Layout { get { return Layout; } }
		public static readonly string TitlePropertyName = "Title";
		public virtual DashboardTitleViewModelXpf Title { get; protected set; }
		public virtual bool AllowPrintDashboard { get; set; }
		public virtual bool AllowPrintDashboardItems { get; set; }
		public virtual bool AllowMaximizeDashboardItems { get; set; }
		/// <summary>
		/// True only when DashboardControl is non-null, its ShowParametersButton is true, its
		/// Dashboard is non-null and that dashboard has at least one parameter; any failing step
		/// yields false.
		/// </summary>
		public virtual bool AllowParameters { get { return DashboardControl.If(x => x.ShowParametersButton).With(x => x.Dashboard).Return(d => d.Parameters.Any(), () => false); } }
		public virtual ParametersViewModel ParametersViewModel { get; set; }
		public virtual ExportViewModel ExportViewModel { get; set; }
		public virtual DashboardErrorViewModel DashboardError { get; set; }
		public override string ExportTitle { get { return Title.Title; } }
		public DashboardItemWrapper Layout { get; private set; }
		protected internal DashboardControl DashboardControl { get; set; }
		/// <summary>
		/// Keyed by dashboard item name; holds every item view model except those whose item type
		/// is "GROUP", so groups never take part in filtering, export states or data loading.
		/// </summary>
		protected readonly Dictionary<string, IDashboardInteractivityItem> interactivityItems;
		/// <summary>
		/// Keyed by dashboard item name; holds every view model made by CreateViewModel, including
		/// "GROUP" ones but not unnamed logical layout groups.
		/// </summary>
		protected readonly Dictionary<string, BaseDashboardItemViewModelXpf> models;
		readonly DashboardDependencyController dependencyController;
		/// <summary>
		/// All returns true on an empty sequence, so a dashboard with no interactivity items
		/// reports itself as loaded.
		/// </summary>
		public bool IsLoaded { get { return interactivityItems.Values.All(x => x.IsLoaded); } }
		/// <summary>
		/// Each event starts with an empty delegate, so the forwarding lambdas in SubscribeEvents
		/// can invoke them without a null check.
		/// </summary>
		public event DrillActionEventHandler DrillDownPerformed = delegate { };
		public event DrillActionEventHandler DrillUpPerformed = delegate { };
		public event MasterFilterClearedEventHandler MasterFilterCleared = delegate { };
		public event MasterFilterSetEventHandler MasterFilterSet = delegate { };
		public event DashboardItemMouseWpfEventHandler ItemMouseWheel = delegate { };
		public event DashboardItemMouseWpfEventHandler ItemMouseEnter = delegate { };
		public event DashboardItemMouseWpfEventHandler ItemMouseLeave = delegate { };
		public event DashboardItemMouseActionWpfEventHandler ItemMouseDoubleClick = delegate { };
		public event DashboardItemMouseActionWpfEventHandler ItemMouseUp = delegate { };
		public event DashboardItemMouseActionWpfEventHandler ItemMouseDown = delegate { };
		public event DashboardItemMouseActionWpfEventHandler ItemMouseMove = delegate { };
		public event DashboardItemVisualInteractivityWpfEventHandler ItemVisualInteractivity = delegate { };
		public event DashboardItemSelectionChangedWpfEventHandler ItemSelectionChanged = delegate { };
		/// <summary>
		/// Sets up only the registries and the error view model; Layout, Title and
		/// dependencyController stay unset unless the public constructor runs.
		/// </summary>
		protected DashboardViewModelXpf() {
			interactivityItems = new Dictionary<string, IDashboardInteractivityItem>();
			models = new Dictionary<string, BaseDashboardItemViewModelXpf>();
			DashboardError = ViewModelSource.Create(() => new DashboardErrorViewModel());
		}
		public DashboardViewModelXpf(IXPFService dataService, bool isFullscreenMode)
			: this() {
			// Services are registered before CreateLayout runs, so the item view models created
			// there are built after these registrations exist.
			ServiceContainer.RegisterService(new DashboardService(dataService));
			ServiceContainer.RegisterService(new DispatcherService());
			this.Layout = CreateLayout(dataService.GetLayout(), isFullscreenMode);
			Title = ViewModelSource.Create(() => new DashboardTitleViewModelXpf(this, dataService.Dashboard.CreateTitleViewModel()));
			// The controller is constructed after CreateLayout has filled interactivityItems and
			// models, and it receives this instance as its item provider.
			dependencyController = new DashboardDependencyController(dataService.Dashboard, this);
			dependencyController.OnChanged += OnItemInDependencyControllerChanged;
			dependencyController.OnLoadData += OnDependencyControllerLoadData;
		}
		void IBaseDashboardViewModel.Invalidate(Action action) {
			// Does nothing when DashboardControl is null; otherwise the control is invalidated
			// before the action is added to it.
			DashboardControl.Do(x => {
				x.Invalidate(); x.Add(action);
			});
		}
		public virtual void LoadData() {
			LoadDashboardData();
		}
		private void LoadDashboardData() {
			dependencyController.LoadData(DashboardError);
		}
		public void InvalidateAllItems() {
			dependencyController.InvalidateAllItems();
		}
		public virtual void InvalidateItem(string dashboardItemName) {
			dependencyController.ForceInvalidateItem(dashboardItemName);
		}
		/// <summary>
		/// Builds a state holding every dashboard parameter plus only this item's state; the
		/// dictionary indexer throws KeyNotFoundException for a name that is not an interactivity
		/// item, such as a group.
		/// </summary>
		public IPrintable GetPrintableComponent(string dashboardItemName) {
			var state = new DashboardState();
			foreach(var parameter in XpfDataService.Dashboard.Parameters) {
				state.Parameters.Add(new DashboardParameterState(parameter.Name, parameter.Value, parameter.Type));
			}
			var itemState = interactivityItems[dashboardItemName].ItemState;
			if(itemState != null)
				state.Items.Add(itemState);
			return XpfDataService.GetPrintableComponent(dashboardItemName, state);
		}
		public void PerformExport(Stream stream, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options, int width, int height) {
			// Passes every non-null item state, including empty ones, unlike GetDashboardState,
			// which also drops empty states.
			var masterItemStates = interactivityItems.Values.Select(v => v.ItemState).Where(s => s != null);
			XpfDataService.PerformExport(stream, itemName, format, exportMode, options, masterItemStates, width, height);
		}
		public void PerformExport(string filePath, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options, int width, int height) {
			// FileMode.Create truncates an existing file, so a failed export must not leave a
			// partial file behind.
			var stream = new FileStream(filePath, FileMode.Create, FileAccess.ReadWrite);
			try {
				PerformExport(stream, itemName, format, exportMode, options, width, height);
				stream.Close();
			}
			catch {
				stream.Close();
				File.Delete(filePath);
				throw;
			}
		}
		/// <summary>
		/// Each export command points ExportViewModel at this dashboard and picks a format before
		/// showing options; ExportViewModel must already be assigned.
		/// </summary>
		public void ExportToPdf() {
			ExportViewModel.ElementModel = this;
			ExportViewModel.ExportFormat = DashboardExportFormat.Pdf;
			ExportViewModel.ShowOptions();
		}
		public void ExportToImage() {
			ExportViewModel.ElementModel = this;
			ExportViewModel.ExportFormat = DashboardExportFormat.Image;
			ExportViewModel.ShowOptions();
		}
		public void ExportToExcel() {
			ExportViewModel.ElementModel = this;
			ExportViewModel.ExportFormat = DashboardExportFormat.Excel;
			ExportViewModel.ShowOptions();
		}
		public override void ExportTo(DashboardExportFormat dashboardExportFormat, string fileName, IDashboardExportOptions options, string caption, Size size) {
			// The caption is passed as the item name and the size is truncated toward zero, so a
			// width of 640.7 becomes 640.
			PerformExport(fileName, caption, dashboardExportFormat, DashboardExportMode.SingleItem, options, (int)size.Width, (int)size.Height);
		}
		/// <summary>
		/// Uses the control's rendered size and needs DashboardControl to be non-null.
		/// </summary>
		public override Size GetExportSize() { return new Size(DashboardControl.ActualWidth, DashboardControl.ActualHeight); }
		public ExportViewModel CreateExportViewModel() {
			return ViewModelSource.Create(() => new ExportViewModel(this));
		}
		public void SaveDashboardLayout(Stream stream) {
			XmlHelper.CheckStream(stream);
			var pane = GetDashboardLayout();
			// GetDashboardLayout returns null only when DashboardControl is null, in which case
			// nothing is written to the stream.
			if(pane != null) {
				XmlHelper.SaveXmlToStream(stream, new XDocument(DashboardLayoutSerializer.SaveLayoutToXml(pane)));
			}
		}
		public DashboardPane GetDashboardLayout() {
			return DashboardControl.Return(x => GetDashboardLayout(x.GetLayoutManager().LayoutRoot), () => null);
		}
		/// <summary>
		/// Walks the docking layout recursively: DashboardLayoutGroup nodes become Panes entries
		/// with their children converted in order, and every other item becomes a Dashboard leaf.
		/// </summary>
		private DashboardPane GetDashboardLayout(BaseLayoutItem baseLayoutItem) {
			DashboardPane pane = null;
			var dashboardGroup = baseLayoutItem as DashboardLayoutGroup;
			if(dashboardGroup != null) {
				pane = new DashboardPane {
					Type = DashboardPaneType.Panes,
					Name = dashboardGroup.Name,
					Panes = new List<DashboardPane>(),
					Orientation = dashboardGroup.Orientation == Orientation.Vertical ? DashboardLayoutGroupOrientation.Vertical : DashboardLayoutGroupOrientation.Horizontal
				};
				foreach(var item in dashboardGroup.Items) {
					pane.Panes.Add(GetDashboardLayout(item));
				}
			} else {
				pane = new DashboardPane {
					Type = DashboardPaneType.Dashboard,
					Name = baseLayoutItem.Name
				};
			}
			// An item's size is measured along its parent's orientation: under a vertical group an
			// item with ItemHeight 2* stores Size 2, under a horizontal one its ItemWidth value is
			// stored. The root has no parent and keeps the default size.
			if(baseLayoutItem.Parent != null) {
				if(baseLayoutItem.Parent.Orientation == Orientation.Vertical) {
					pane.Size = baseLayoutItem.ItemHeight.Value;
				}
				else {
					pane.Size = baseLayoutItem.ItemWidth.Value;
				}
			}
			return pane;
		}
		public void LoadDashboardLayout(Stream stream) {
			XmlHelper.CheckStream(stream);
			var xml = XmlHelper.LoadXmlFromStream(stream, "LayoutTree");
			// Loading restores sizes only; the pane tree's structure and orientations are not
			// applied to the existing layout.
			var pane = DashboardLayoutSerializer.LoadLayoutFromXml(xml,
				new DashboardPaneFactory()) as DashboardPane;
			if(pane != null) {
				LoadDashboardLayoutItem(pane, this.DashboardControl.GetLayoutManager());
			}
		}
		/// <summary>
		/// Applies each child pane's size as a star length along its parent's orientation, matching
		/// how GetDashboardLayout read it. Panes without a name get no size but are still descended
		/// into when they are Panes groups. The item found by name is used without a null check.
		/// </summary>
		private void LoadDashboardLayoutItem(DashboardPane pane, DashboardLayoutManager layoutManager) {
			BaseLayoutItem item;
			foreach(var innerPane in pane.Panes) {
				if(!string.IsNullOrEmpty(innerPane.Name)) {
					item = layoutManager.GetItem(innerPane.Name);
					if(item.Parent.Orientation == Orientation.Vertical) {
						item.ItemHeight = new GridLength(innerPane.Size, GridUnitType.Star);
					} else {
						item.ItemWidth = new GridLength(innerPane.Size, GridUnitType.Star);
					}
				}
				if(innerPane.Type == DashboardPaneType.Panes) {
					LoadDashboardLayoutItem(innerPane, layoutManager);
				}
			}
		}
		/// <summary>
		/// Propagates the flag to every registered item model, groups included, as well as to the
		/// dashboard itself.
		/// </summary>
		internal void SetAllowPrintDashboardItems(bool value) {
			this.AllowPrintDashboardItems = value;
			foreach(BaseDashboardItemViewModelXpf item in models.Values) {
				item.AllowPrintDashboardItems = value;
			}
		}
		internal void SetAllowMaximizeDashboardItems(bool value) {
			this.AllowMaximizeDashboardItems = value;
			foreach(BaseDashboardItemViewModelXpf item in models.Values) {
				item.AllowMaximizeDashboardItems = value;
			}
		}
		/// <summary>
		/// Copies state only for names that exist in both providers. Each item whose state actually
		/// changed is force-invalidated, and the result is true if at least one item changed.
		/// </summary>
		internal bool Assign(IDashboardInteractivityItemProvider itemProvider) {
			bool result = false;
			foreach(string name in itemProvider.GetItems()) {
				if(interactivityItems.ContainsKey(name)) {
					if(AssignItemState(GetItem(name), itemProvider.GetItem(name))) {
						dependencyController.ForceInvalidateItem(name);
						result = true;
					}
				}
			}
			return result;
		}
		internal DashboardState GetDashboardState() {
			DashboardState result = new DashboardState();
			Dashboard dashboard = DashboardControl.Dashboard;
			if(dashboard != null) {
				// Parameters are captured only when a dashboard is loaded; item states are
				// captured either way.
				result.Parameters.AddRange(dashboard.Parameters.Select(p => {
					return new DashboardParameterState(p.Name, p.Value, p.Type);
				}));
			}
			// Null and empty item states are left out, so the snapshot lists only items that carry
			// interactivity state.
			result.Items.AddRange(interactivityItems.Values.Select(i => i.ItemState).Where(s => s != null && !s.IsEmpty()));
			return result;
		}
		internal void SetDashboardState(DashboardState state) {
			foreach(IDashboardInteractivityItem interactivityItem in interactivityItems.Values) {
				// Every interactivity item is overwritten. An item missing from the state gets a
				// fresh state holding just its name, which clears any current selection. If names
				// repeat, the first match wins.
				var itemState = state.Items.FirstOrDefault(s => s.ItemName == interactivityItem.DashboardItemName) ?? new DashboardItemState(interactivityItem.DashboardItemName);
				interactivityItem.ItemState = itemState;
			}
		}
		protected virtual bool AssignItemState(IDashboardInteractivityItem affectedItem, IDashboardInteractivityItem item) {
			return affectedItem.Assign(item);
		}
		internal List<DashboardItemState> GetMasterItemsState(string itemName) { return dependencyController.GetMasterItemsState(itemName); }
		public virtual ParametersViewModel CreateParametersViewModel() {
			return ViewModelSource.Create(() => new ParametersViewModel(this));
		}
		public BaseDashboardItemViewModelXpf GetItemModel(string dashboardItemName) {
			BaseDashboardItemViewModelXpf model = null;
			if(models.TryGetValue(dashboardItemName, out model)) {
				return model;
			}
			return null;
		}
		/// <summary>
		/// The sender must be a BaseDashboardItemViewModelXpf, otherwise the cast throws.
		/// </summary>
		void OnItemInDependencyControllerChanged(object sender, EventArgs e) {
			Title.MasterFilterValues = GetActualMasterFilterValues();  
			((BaseDashboardItemViewModelXpf)sender).UpdateCaption();
		}
		/// <summary>
		/// Collects master filter values from every interactivity item. If exactly one entry with
		/// exactly one value results, that bare value is returned, for example a single selected
		/// "2019" rather than a one-item list. Otherwise the list is returned, or null when nothing
		/// is filtered.
		/// </summary>
		object GetActualMasterFilterValues() {
			var filterValues = new List<TitleMasterFilterValue>();
			foreach(var masterItem in interactivityItems.Values) {
				foreach(var filterValue in masterItem.GetMasterFilterValues())
					filterValues.Add(new TitleMasterFilterValue(filterValue));
			}
			if(filterValues.Count == 1 && filterValues[0].Values.Count == 1) return filterValues[0].Values[0];
			return filterValues.Any() ? filterValues : null;
		}
		void OnDependencyControllerLoadData(object sender, EventArgs e) {
			// Invalidates the control only when DashboardControl is set.
			this.With(x => x.DashboardControl).Do(x => x.Invalidate());
		}
		/// <summary>
		/// Builds the wrapper tree depth-first. Leaves and named groups get item view models
		/// through CreateViewModel. An unnamed group gets a logical group model that is not added
		/// to either registry. Children are appended in the node's own order.
		/// </summary>
		DashboardItemWrapper CreateLayout(IDashboardLayoutNode layoutNode, bool isFullscreenMode) {
			var result = new DashboardItemWrapper();
			result.DashboardLayoutNode = layoutNode;
			string itemName = layoutNode.DashboardItemName;
			if(!layoutNode.IsGroup) {
				result.ViewModel = CreateViewModel(itemName, isFullscreenMode);
			} else {
				if(string.IsNullOrEmpty(itemName)) {
					result.ViewModel = CreateLogicalGroupViewModel();
				} else {
					result.ViewModel = CreateViewModel(itemName, isFullscreenMode);
				}
				foreach(var item in layoutNode.ChildNodes) {
					result.AddChild(CreateLayout(item, isFullscreenMode));
				}
			}
			return result;
		}
		protected internal virtual ILayoutItemViewModel CreateLogicalGroupViewModel() {
			return ViewModelSource.Create(() => new LayoutGroupViewModel(this));
		}
		/// <summary>
		/// Chooses the view model from the item type string. The four map types share one map
		/// model, and any unknown type falls back to a custom item model built with a plain
		/// constructor rather than ViewModelSource.
		/// </summary>
		protected virtual ILayoutItemViewModel CreateViewModel(string itemName, bool isFullscreenMode) {
			var itemModel = XpfDataService.GetItemModel(itemName);
			var type = itemModel.ItemType;
			BaseDashboardItemViewModelXpf viewModel;
			switch (type) {
				case "CHART":
					viewModel = ViewModelSource.Create(() => new ChartItemViewModelXpf(this, itemName, itemModel.DashboardItem));
					break;
				case "GROUP":
					viewModel = ViewModelSource.Create(() => new GroupViewModelXpf(this, itemName));
					break;
				case "GRID":
					viewModel = ViewModelSource.Create(() => new GridItemViewModelXpf(this, itemName));
					break;
				case "TEXT":
					viewModel = ViewModelSource.Create(() => new TextBoxItemViewModelXpf(this, itemName));
					break;
				case "IMAGE":
					viewModel = ViewModelSource.Create(() => new ImageItemViewModelXpf(this, itemName));
					break;
				case "BOUNDIMAGE":
					viewModel = ViewModelSource.Create(() => new BoundImageItemViewModelXpf(this, itemName));
					break;
				case "SCATTERCHART":
					viewModel = ViewModelSource.Create(() => new ScatterChartItemViewModelXpf(this, itemName, itemModel.DashboardItem));
					break;
				case "COMBOBOX":
					viewModel = ViewModelSource.Create(() => new ComboBoxDashboardItemViewModelXpf(this, itemName));
					break;
				case "LISTBOX":
					viewModel = ViewModelSource.Create(() => new ListBoxDashboardItemViewModelXpf(this, itemName));
					break;
				case "TREEVIEW":
					viewModel = ViewModelSource.Create(() => new TreeViewDashboardItemViewModelXpf(this, itemName));
					break;
				case "RANGEFILTER":
					viewModel = ViewModelSource.Create(() => new RangeItemViewModelXpf(this, itemName));
					break;
				case "TREEMAP":
					viewModel = ViewModelSource.Create(() => new TreemapItemViewModelXpf(this, itemName));
					break;
				case "CARD":
					viewModel = ViewModelSource.Create(() => new CardItemViewModelXpf(this, itemName));
					break;
				case "GAUGE":
					viewModel = ViewModelSource.Create(() => new GaugeItemViewModelXpf(this, itemName));
					break;
				case "PIVOT":
					viewModel = ViewModelSource.Create(() => new PivotItemViewModelXpf(this, itemName));
					break;
				case "CHOROPLETHMAP":
				case "GEOPOINTMAP":
				case "BUBBLEMAP":
				case "PIEMAP":
					viewModel = ViewModelSource.Create(() => new MapItemViewModelXpf(this, itemName));
					break;
				case "PIE":
					viewModel = ViewModelSource.Create(() => new PieItemViewModelXpf(this, itemName, itemModel.DashboardItem));
					break;
				default:
					viewModel = new CustomItemViewModelXpf(this, itemName);
					break;
			}
			// Every non-"GROUP" view model is cast to IDashboardInteractivityItem, so a type that
			// does not implement it throws here. A repeated item name replaces the earlier entry.
			if(itemModel.ItemType != "GROUP") { 
				interactivityItems[itemName] = (IDashboardInteractivityItem)viewModel;
			}
			models[itemName] = viewModel;
			// Fullscreen mode is set before Initialize, and events are subscribed only after
			// initialization.
			viewModel.IsFullscreenMode = isFullscreenMode;
			viewModel.Initialize(itemModel);
			SubscribeEvents(viewModel);
			return viewModel;
		}
		void SubscribeEvents(BaseDashboardItemViewModelXpf viewModelXpf) {
			// Each lambda re-raises with the item's own sender, so subscribers of the dashboard
			// events receive the item view model as sender.
			viewModelXpf.DrillDownPerformed += (s, e) => DrillDownPerformed(s, e);
			viewModelXpf.DrillUpPerformed += (s, e) => DrillUpPerformed(s, e);
			viewModelXpf.MasterFilterCleared += (s, e) => MasterFilterCleared(s, e);
			viewModelXpf.MasterFilterSet += (s, e) => MasterFilterSet(s, e);
			viewModelXpf.ItemMouseUp += (s, e) => ItemMouseUp(s, e);
			viewModelXpf.ItemMouseDown += (s, e) => ItemMouseDown(s, e);
			viewModelXpf.ItemMouseDoubleClick += (s, e) => ItemMouseDoubleClick(s, e);
			viewModelXpf.ItemMouseMove += (s, e) => ItemMouseMove(s, e);
			viewModelXpf.ItemMouseWheel += (s, e) => ItemMouseWheel(s, e);
			viewModelXpf.ItemMouseEnter += (s, e) => ItemMouseEnter(s, e);
			viewModelXpf.ItemMouseLeave += (s, e) => ItemMouseLeave(s, e);
			viewModelXpf.ItemVisualInteractivity += (s, e) => ItemVisualInteractivity(s, e);
			viewModelXpf.ItemSelectionChanged += (s, e) => ItemSelectionChanged(s, e);
		}
		public void ActualizeInteractivity() {
			// Runs on every registered model, groups included.
			foreach(BaseDashboardItemViewModelXpf viewModel in this.models.Values) {
				viewModel.ActualizeInteractivityController();
			}
		}
		/// <summary>
		/// Copies visual interactivity from the same-named items of another dashboard view model.
		/// Items without a counterpart are left untouched. If the counterpart's controller is not a
		/// VisualInteractivityController, null is passed on.
		/// </summary>
		public void AssignVisualInteractivity(DashboardViewModelXpf dashboardViewModel) {
			foreach(BaseDashboardItemViewModelXpf viewModel in this.models.Values) {
				var otherItemViewModel = dashboardViewModel.GetItemModel(viewModel.DashboardItemName);
				if(otherItemViewModel != null) {
					var visualInteractivityController = otherItemViewModel.InteractivityController as VisualInteractivityController;
					viewModel.AssignVisualInteractivity(visualInteractivityController);
				}
			}
		}
		#region IDashboardInteractivityItemProvider
		DashboardControl IDashboardInteractivityItemProvider.DashboardControl {
			get { return DashboardControl; }
		}
		/// <summary>
		/// Exposes only interactivity item names, so "GROUP" items never reach Assign or the
		/// dependency controller.
		/// </summary>
		IEnumerable<string> IDashboardInteractivityItemProvider.GetItems() {
			return interactivityItems.Keys;
		}
		IDashboardInteractivityItem IDashboardInteractivityItemProvider.GetItem(string name) {
			return GetItem(name);
		}
		IDashboardInteractivityItem IDashboardInteractivityItemProvider.GetMasterItem(string name) {
			return GetMasterItem(name);
		}
		/// <summary>
		/// Overridable hook for master lookups; by default it resolves names the same way as
		/// ordinary items.
		/// </summary>
		protected virtual IDashboardInteractivityItem GetMasterItem(string name) {
			return GetItem(name);
		}
		/// <summary>
		/// Returns null for an unknown name instead of throwing.
		/// </summary>
		IDashboardInteractivityItem GetItem(string name) {
			if(!interactivityItems.ContainsKey(name)) {
				return null;
			}
			return interactivityItems[name];
		}
		DashboardItemDataInfo IDashboardInteractivityItemProvider.GetItemData(string name, List<DashboardItemState> masterItemStates) {
			return GetItemData(name, masterItemStates);
		}
		/// <summary>
		/// Loads the item with the given master states before reading ItemData; an unknown name
		/// makes GetItem return null and the call throws.
		/// </summary>
		protected virtual DashboardItemDataInfo GetItemData(string name, List<DashboardItemState> masterItemStates) {
			var item = GetItem(name);
			item.LoadData(masterItemStates);
			return item.ItemData;
		}
		void IDashboardInteractivityItemProvider.SetItemState(DashboardItemState itemState) {
			SetItemState(itemState);
		}
		/// <summary>
		/// Unlike GetItem, an unknown name is an error here, reported with the missing name.
		/// </summary>
		void SetItemState(DashboardItemState itemState) {
			if(!interactivityItems.ContainsKey(itemState.ItemName)) {
				throw new InvalidOperationException(string.Format("Cannot find a specific DashboardItem with the following name: {0}", itemState.ItemName));
			}
			interactivityItems[itemState.ItemName].ItemState = itemState;
		}
		void IDashboardInteractivityItemProvider.RaiseInitialState(SetInitialDashboardStateWpfEventArgs args) {
			RaiseInitialState(args);
		}
		/// <summary>
		/// The control raises its event first so handlers can fill args.InitialState. Parameters
		/// named in that state then take their stored values, and parameters it does not mention
		/// keep their current values. Nothing happens when DashboardControl is null.
		/// </summary>
		protected virtual void RaiseInitialState(SetInitialDashboardStateWpfEventArgs args) {
			if(this.DashboardControl != null) {
				DashboardControl.RaiseInitialState(args);
				if(this.DashboardControl.Dashboard != null && args.InitialState != null && args.InitialState.Parameters != null) {
					var dashboardParameters = this.DashboardControl.Dashboard.Parameters;
					foreach(var parameter in dashboardParameters) {
						var parameterState = args.InitialState.Parameters.FirstOrDefault(p => p.Name == parameter.Name);
						if(parameterState != null) {
							parameter.Value = parameterState.Value;
						}
					}
				}
			}
		}
		#endregion
		/// <summary>
		/// Returns the shared option list for whole-dashboard PDF export.
		/// </summary>
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfDashboardOptions;
		}
		/// <summary>
		/// Returns the shared option list for whole-dashboard Excel export.
		/// </summary>
		public override IList<string> GetExcelProperties() {
			return ExcelPropertiesContainer.ExportToExcelDashboardOptions;
		}
	}
}
