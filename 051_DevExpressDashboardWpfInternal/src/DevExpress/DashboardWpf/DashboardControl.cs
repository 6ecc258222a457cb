/*
 * Hosts a Dashboard in a WPF control by building view models for it: a main one, plus a fullscreen
 * one while an item is maximized. Property and data changes never rebuild at once. They clear
 * validity flags and call Invalidate, which queues a single UpdateDashboard on the dispatcher at
 * Input priority, and holds it back until the control has loaded. UpdateDashboard then refreshes,
 * in this order, the main view model, the fullscreen view model, the title and the data, and
 * finally runs any actions queued with Add. The control also acts as the provider behind the
 * data-service interfaces: each callback raises the Dashboard's own event first and the control's
 * event second, mostly marshalled to the UI thread with Dispatcher.Invoke. The public methods for
 * layout, export and interactivity (master filter, drill-down, range) find item view models
 * through GetItemModel, which looks in the fullscreen model before the main one.
 */
using System;
using System.IO;
using System.ComponentModel;
using System.Windows;
using System.Linq;
using System.Collections.Generic;
using System.Collections;
using System.Windows.Controls;
using DevExpress.Mvvm;
using DevExpress.Mvvm.POCO;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardWpf.Internal;
using DevExpress.XtraPrinting;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Mvvm.Native;
using DevExpress.DataAccess;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardWpf.Automation;
using System.Windows.Automation.Peers;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DataAccess.Excel;
using DevExpress.DataAccess.ConnectionParameters;
using DevExpress.DataAccess.EntityFramework;
using DevExpress.DataAccess.ObjectBinding;
using DevExpress.DataAccess.Native.ObjectBinding;
using DevExpress.DataAccess.Sql;
using DevExpress.DataAccess.Localization;
using System.Windows.Media.Animation;

namespace DevExpress.DashboardWpf {
	[DXToolboxBrowsable]
	[LicenseProvider(typeof(DXDashboardLicenseProvider))]
	public class DashboardControl : DashboardControlBase, IDataEventsProvider, IFillDataSourceEventsProvider, IDataSourceKeyEventsProvider, IDataServiceConfigurator, IServiceDataConnectionParametersProvider, IServiceCustomParametersProvider, IDataSessionConsumer, IDataSourceLifeCycleConfigurator, ICustomPaletteProvider, ICustomizeItemDataCalculationService, IExportDocumentCustomizationService, IDashboardCustomizationService, IDashboardCustomizationProvider {
		/// <summary>
		/// GetDataSessionId returns this fixed value, so every data request from any instance of
		/// this control carries the same session id.
		/// </summary>
		const string XpfSessionId = "XpfSessionId";
		/// <summary>
		/// Exception texts for the interactivity API, set once in the static constructor; the
		/// not-loaded text is a literal, while the other two come from DashboardMessageHelper.
		/// </summary>
		static readonly string MessageInteractivityOperationNotAvailable;
		static readonly string MessageInteractivityRangeFilterRequired;
		static readonly string MessageInteractivityNotLoaded;
		/// <summary>
		/// Created in the constructor with this control as its owner; it holds the
		/// AsyncDashboardDataLoader registered there.
		/// </summary>
		readonly ServiceContainer serviceContainer;
		/// <summary>
		/// One schema provider per control, handed out through
		/// IFillDataSourceEventsProvider.DbSchemaProviderEx.
		/// </summary>
		readonly IDBSchemaProviderEx dbSchemaProvider = new DBSchemaProviderEx();
		/// <summary>
		/// ActualAnimator always returns this instance, so every maximize and restore animation
		/// comes from it.
		/// </summary>
		readonly DashboardAnimator defaultAnimator = new DashboardAnimator();
		/// <summary>
		/// The export overloads that take no options object pass these instances, so changing their
		/// settings changes the defaults for every later export from this control.
		/// </summary>
		readonly DashboardPdfExportOptions pdfExportOptions = new DashboardPdfExportOptions();
		readonly DashboardImageExportOptions imageExportOptions = new DashboardImageExportOptions();
		readonly DashboardExcelExportOptions excelExportOptions = new DashboardExcelExportOptions();
		/// <summary>
		/// Set through IDashboardCustomizationProvider; while it is null, the three
		/// IDashboardCustomizationService methods do nothing.
		/// </summary>
		IDashboardCustomizationService dashboardCustomizationService;
		/// <summary>
		/// Weak mirrors of DashboardViewModel and Dashboard. The provider methods, which marshal
		/// their handlers with Dispatcher.Invoke and so may run off the UI thread, read these
		/// instead of dependency properties, which WPF lets only the owning thread read.
		/// </summary>
		WeakReference dashboardModelWeakRef;
		WeakReference dashboardWeakRef;
		/// <summary>
		/// Backing field for IsDashboardViewModelValid; false means the next UpdateDashboard
		/// rebuilds the main view model from Dashboard.
		/// </summary>
		bool isDashboardViewModelValid;
		/// <summary>
		/// FIFO queue of deferred actions; Add appends to it, and UpdateDashboard empties it after
		/// all models are refreshed.
		/// </summary>
		List<System.Action> list = new List<System.Action>();
		#region dependency properties
		/// <summary>
		/// Every change, including a change to null, goes to OnDashboardChanged with both the old
		/// and the new value.
		/// </summary>
		public static readonly DependencyProperty DashboardProperty = DependencyProperty.Register("Dashboard", typeof(Dashboard), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnDashboardChanged((Dashboard)e.OldValue, (Dashboard)e.NewValue)));
		/// <summary>
		/// Accepts a Type, a string (file path or resource URI) or a Stream;
		/// OnDashboardSourceChanged turns each of these into a Dashboard.
		/// </summary>
		public static readonly DependencyProperty DashboardSourceProperty = DependencyProperty.Register("DashboardSource", typeof(object), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnDashboardSourceChanged(e.OldValue, e.NewValue)));
		/// <summary>
		/// Registered read-only, so only this control (through the key) can set the fullscreen view
		/// model; outside code can only read or bind to it.
		/// </summary>
		protected static readonly DependencyPropertyKey FullscreenDashboardViewModelPropertyKey = DependencyProperty.RegisterReadOnly("FullscreenDashboardViewModel", typeof(FullscreenDashboardViewModelXpf), typeof(DashboardControl), new PropertyMetadata(null));
		public static readonly DependencyProperty FullscreenDashboardViewModelProperty = FullscreenDashboardViewModelPropertyKey.DependencyProperty;
		/// <summary>
		/// A non-empty name asks UpdateFullscreenDashboardViewModel to maximize that item, and an
		/// empty or null name restores the normal view; either change also invalidates the title.
		/// </summary>
		public static readonly DependencyProperty MaximizedDashboardItemNameProperty = DependencyProperty.Register("MaximizedDashboardItemName", typeof(string), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnMaximizedDashboardItemNameChanged()));
		/// <summary>
		/// Defaults to true; when false, maximize and restore switch at once, without the 150 ms
		/// storyboard.
		/// </summary>
		public static readonly DependencyProperty AllowMaximizeAnimationProperty = DependencyProperty.Register("AllowMaximizeAnimation", typeof(bool), typeof(DashboardControl), new PropertyMetadata(true));
		/// <summary>
		/// Defaults to Prompt and is passed to ObjectDataSourceProcessor each time
		/// LoadDashboardData runs.
		/// </summary>
		public static readonly DependencyProperty ObjectDataSourceLoadingBehaviorProperty = DependencyProperty.Register("ObjectDataSourceLoadingBehavior", typeof(DocumentLoadingBehavior), typeof(DashboardControl), new PropertyMetadata(DocumentLoadingBehavior.Prompt));
		/// <summary>
		/// Each of the five title properties shares this callback; it only marks the title invalid,
		/// and the visible title changes on the next UpdateDashboard.
		/// </summary>
		public static readonly DependencyProperty TitleContentProperty = DependencyProperty.Register("TitleContent", typeof(object), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnTitleChanged()));
		public static readonly DependencyProperty TitleContentTemplateProperty = DependencyProperty.Register("TitleContentTemplate", typeof(DataTemplate), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnTitleChanged()));
		public static readonly DependencyProperty TitleContentTemplateSelectorProperty = DependencyProperty.Register("TitleContentTemplateSelector", typeof(DataTemplateSelector), typeof(DashboardControl), new PropertyMetadata((d, e) => ((DashboardControl)d).OnTitleChanged()));
		/// <summary>
		/// Nullable with a null default, so an unset value can be told apart from an explicit
		/// Visible or Collapsed.
		/// </summary>
		public static readonly DependencyProperty TitleVisibilityProperty = DependencyProperty.Register("TitleVisibility", typeof(System.Windows.Visibility?), typeof(DashboardControl), new PropertyMetadata(null
			, (d, e) => ((DashboardControl)d).OnTitleChanged()));
		public static readonly DependencyProperty TitleAlignmentProperty = DependencyProperty.Register("TitleAlignment", typeof(System.Windows.HorizontalAlignment?), typeof(DashboardControl), new PropertyMetadata(null
			, (d, e) => ((DashboardControl)d).OnTitleChanged()));
		#endregion
		/// <summary>
		/// Runs once per type, before the first instance is built: it caches the messages, runs the
		/// license check and routes localization strings through DashboardLocalizerProxy.
		/// </summary>
		static DashboardControl() {
			MessageInteractivityOperationNotAvailable = DashboardMessageHelper.MessageInteractivityOperationNotAvailable;
			MessageInteractivityRangeFilterRequired = DashboardMessageHelper.MessageInteractivityRangeFilterRequired;
			MessageInteractivityNotLoaded = "This functionality is not available until the dashboard item is fully loaded. Handle the SetInitialDashboardState event to specify interactivity settings.";
			DevExpress.Xpf.About.CheckLicenseShowNagScreen(typeof(DashboardControl));
			DashboardLocalizationStringExtension.Instance = DashboardLocalizerProxy.Instance;
		}
		/// <summary>
		/// The constructor leaves the control with a placeholder view model and defers every update
		/// until the Loaded event.
		/// </summary>
		public DashboardControl() {
			serviceContainer = new ServiceContainer(this);
			// The data loader goes into the control's own service container, where view models
			// created with this control can resolve it.
			serviceContainer.RegisterService(new AsyncDashboardDataLoader(), true);
			Loaded += OnDashboardControlLoaded;
			// The field starts out false, so this assignment goes through the setter and calls
			// IsDashboardViewModelValidChanged, which installs a NullDashboardViewModel;
			// DashboardViewModel is therefore never null right after construction.
			IsDashboardViewModelValid = true;
			IsFullscreenDashboardViewModelValid = true;
			// The predicate keeps PerformPostpone holding its action while the control is not
			// loaded; OnDashboardControlLoaded then calls Perform to run it.
			UpdateAction = new PostponedAction(() => !IsLoaded);
		}
		/// <summary>
		/// Narrows the base property to the WPF view model type; the setter is internal, so only
		/// this assembly replaces the model.
		/// </summary>
		public new DashboardViewModelXpf DashboardViewModel {
			get { return (DashboardViewModelXpf)base.DashboardViewModel; }
			internal set { base.DashboardViewModel = value; }
		}
		protected DashboardAnimator ActualAnimator {
			get { return defaultAnimator; }
		}
		/// <summary>
		/// The setter does nothing when the value is unchanged, so IsDashboardViewModelValidChanged
		/// runs only on a real transition.
		/// </summary>
		internal bool IsDashboardViewModelValid {
			get { return isDashboardViewModelValid; }
			set {
				if (isDashboardViewModelValid == value)
					return;
				isDashboardViewModelValid = value;
				IsDashboardViewModelValidChanged();
			}
		}
		PostponedAction UpdateAction { get; set; }
		/// <summary>
		/// A plain flag with no change callback; UpdateFullscreenDashboardViewModel tests it and
		/// sets it back to true.
		/// </summary>
		internal bool IsFullscreenDashboardViewModelValid { get; set; }
		internal IServiceContainer ServiceContainer {
			get { return serviceContainer; }
		}
		/// <summary>
		/// The constructor assigns this through IsDashboardViewModelValidChanged, so the field is
		/// set from then on; Target turns null once the model is collected or null is stored, and
		/// RaiseCustomFilterExpression uses that null as its signal to stop.
		/// </summary>
		DashboardViewModelXpf DashboardModelWeakRef {
			get { return (DashboardViewModelXpf)dashboardModelWeakRef.Target; }
			set { dashboardModelWeakRef = new WeakReference(value); }
		}
		/// <summary>
		/// Assigned only when OnDashboardChanged gets a non-null dashboard.
		/// </summary>
		Dashboard DashboardWeakRef {
			get { return (Dashboard)dashboardWeakRef.Target; }
			set { dashboardWeakRef = new WeakReference(value); }
		}
		public DashboardExcelExportOptions ExcelExportOptions {
			get { return excelExportOptions; }
		}
		public DashboardImageExportOptions ImageExportOptions {
			get { return imageExportOptions; }
		}
		public DashboardPdfExportOptions PdfExportOptions {
			get { return pdfExportOptions; }
		}
		/// <summary>
		/// Exposes the live pending list itself, so any change made through it affects the next
		/// UpdateData.
		/// </summary>
		internal IList<string> InvalidateDataSourcesNames {
			get { return invalidateDataSourcesNames; }
		}
		/// <summary>
		/// True from RunAnimation's Begin call until the storyboard's Completed handler has run its
		/// completion action.
		/// </summary>
		public bool AnimationInProgress { get; private set; }
		/// <summary>
		/// The order matters: the fullscreen model needs a loaded main model and shares its
		/// services, the title reads both models, and data loading needs the final set of models.
		/// IsUpdateRequired is cleared first, so an Invalidate raised during this pass schedules
		/// one more pass instead of being lost.
		/// </summary>
		void UpdateDashboard() {
			IsUpdateRequired = false;
			UpdateDashboardViewModel();
			UpdateFullscreenDashboardViewModel();
			UpdateTitleViewModel();
			UpdateData();
			// Each action is removed before it runs, so an action that calls Add adds work to the
			// end of this same pass, and an exception leaves the rest of the queue for the next
			// pass.
			while (0 < list.Count) {
				var item = list[0];
				list.RemoveAt(0);
				item();
			}
		}
		/// <summary>
		/// Starts false, so the first UpdateDashboard always refreshes the title.
		/// </summary>
		bool IsTitleValid { get; set; }
		/// <summary>
		/// Refreshes the title of both the main and the fullscreen model, then marks the title
		/// valid until InvalidateTitle clears the flag again.
		/// </summary>
		void UpdateTitleViewModel() {
			if(IsTitleValid)
				return;
			DashboardViewModel.Title.Update();
			FullscreenDashboardViewModel.Do(x => x.Title.Update());
			IsTitleValid = true;
		}
		/// <summary>
		/// Only queues the action and does not call Invalidate; the action waits for the next
		/// UpdateDashboard, whatever triggers it.
		/// </summary>
		internal void Add(System.Action action) {
			list.Add(action);
		}
		/// <summary>
		/// SetCurrentValue changes the value while keeping any binding or style on the property,
		/// which SetValue would replace.
		/// </summary>
		internal void SetFullscreenItem(string itemName) {
			SetCurrentValue(MaximizedDashboardItemNameProperty, itemName);
		}
		/// <summary>
		/// Acts only on a change to valid while no model exists, for example after
		/// OnDashboardChanged(null) cleared the model and the next update marked it valid; in that
		/// case it installs a NullDashboardViewModel built over an empty Dashboard.
		/// </summary>
		protected void IsDashboardViewModelValidChanged() {
			if (IsDashboardViewModelValid)
				if (DashboardViewModel == null)
					DashboardViewModel = DashboardModelWeakRef = CreateNullDashboardViewModel();
		}
		/// <summary>
		/// The fullscreen manager is a named part of the control template, while the main one is
		/// searched for by name in the element tree, so either lookup returns null until the
		/// template or tree is in place.
		/// </summary>
		internal DashboardLayoutManager GetFullscreenLayoutManager() {
			return GetTemplateChild("FullscreenDashboardLayoutManager") as DashboardLayoutManager;
		}
		internal DashboardLayoutManager GetLayoutManager() {
			return LayoutHelper.FindElementByName(this, "DashboardLayoutManager") as DashboardLayoutManager;
		}
		protected override AutomationPeer OnCreateAutomationPeer() {
			return new DashboardControlAutomationPeer(this);
		}
		/// <summary>
		/// Rebuilds the main view model only when it is marked invalid; with no Dashboard it just
		/// marks itself valid, which leaves the placeholder in place.
		/// </summary>
		void UpdateDashboardViewModel() {
			if (IsDashboardViewModelValid)
				return;
			Dashboard dashboard = this.Dashboard;
			if (dashboard != null) {
				DashboardLayoutManager layoutManager = GetLayoutManager();
				if (layoutManager != null) {
					// A layout is generated only when the dashboard has no layout tree or an empty
					// one, sized to the layout manager's current size cut to whole pixels (800.7 x
					// 600.2 becomes 800 x 600); if the manager is not found, no layout is built.
					if (dashboard.LayoutRoot == null || dashboard.LayoutRoot.ChildNodes.Count == 0)
						dashboard.RebuildLayout((int)layoutManager.ActualWidth, (int)layoutManager.ActualHeight);
				}
				// The old model is detached before it is replaced, so it can no longer forward
				// drill, filter or mouse events through this control.
				UnsubscribeEvents(this.DashboardViewModel);
				DashboardViewModel = DashboardModelWeakRef =
					CreateDashboardViewModel(new XPFService(this, this, dashboard));
				// The parameters view model is created from the new model only after that model is
				// assigned.
				DashboardViewModel.ParametersViewModel = DashboardViewModel.CreateParametersViewModel();
				SubscribeEvents(this.DashboardViewModel);
				// Interactivity is brought up to date after the control's handlers are attached.
				DashboardViewModel.ActualizeInteractivity();
			}
			IsDashboardViewModelValid = true;
		}
		/// <summary>
		/// Switches between normal and maximized view according to MaximizedDashboardItemName, but
		/// only once the main model has loaded.
		/// </summary>
		void UpdateFullscreenDashboardViewModel() {
			if (IsFullscreenDashboardViewModelValid)
				return;
			Dashboard dashboard = this.Dashboard;
			// If the main model has not loaded yet, nothing happens here, yet the flag is still
			// set valid below, so the request is dropped until MaximizedDashboardItemName changes
			// again.
			if (dashboard != null && DashboardViewModel != null && DashboardViewModel.IsLoaded) {
				string maxItemName = this.MaximizedDashboardItemName;
				if (!string.IsNullOrEmpty(maxItemName)) {
					// Throws before any state changes when the name is neither an item nor a
					// group.
					CheckDashboardItem(dashboard, maxItemName);
					UnsubscribeEvents(FullscreenDashboardViewModel);
					FullscreenDashboardViewModelXpf fullscreenDashboardModel =
						ViewModelSource.Create(() => new FullscreenDashboardViewModelXpf(new FullscreenModeDataService(this.DashboardViewModel.XpfDataService, maxItemName), this.DashboardViewModel, maxItemName));
					fullscreenDashboardModel.InvalidateAllItems();
					InitializeDashboardViewModel(fullscreenDashboardModel);
					// Export and parameter view models are shared with the main model, not copied,
					// so parameter and export state stays the same in both views.
					fullscreenDashboardModel.ExportViewModel = DashboardViewModel.ExportViewModel;
					fullscreenDashboardModel.ParametersViewModel = DashboardViewModel.ParametersViewModel;
					// Copies the main model's current state into the new model before the control
					// subscribes to it and loads data.
					fullscreenDashboardModel.Assign(DashboardViewModel);
					SubscribeEvents(fullscreenDashboardModel);
					fullscreenDashboardModel.ActualizeInteractivity();
					FullscreenDashboardViewModel = fullscreenDashboardModel;
					ActualMaximizedDashboardItemVisibility = Visibility.Visible;
					// Data is loaded after the model is made visible; visual interactivity is
					// copied from the main model only after the load.
					LoadFullscreenDashboardData();
					fullscreenDashboardModel.AssignVisualInteractivity(DashboardViewModel);
					if (AllowMaximizeAnimation)
						RunAnimation(ActualAnimator.GetMaximizeItemAnimation(this, maxItemName, new Duration(TimeSpan.FromMilliseconds(150.0)), true));
				} else {
					if (AllowMaximizeAnimation)
						RunAnimation(ActualAnimator.GetMaximizeItemAnimation(this, FullscreenDashboardViewModel.MaximizedItemName, new Duration(TimeSpan.FromMilliseconds(150.0)), false), () => ClearFullscreenItem());
					else
						ClearFullscreenItem();
				}
			}
			IsFullscreenDashboardViewModelValid = true;
		}
		/// <summary>
		/// Looks the name up among items first and then among groups, and throws ArgumentException
		/// when neither has it.
		/// </summary>
		void CheckDashboardItem(Dashboard dashboard, string itemName) {
			if (dashboard.Items.ContainsName(itemName))
				return;
			if (dashboard.Groups.ContainsName(itemName))
				return;
			throw new ArgumentException(DashboardMessageHelper.MessageInteractivityDashboardItemNotFound);
		}
		/// <summary>
		/// With a null storyboard nothing runs, including completedAction, and AnimationInProgress
		/// stays unchanged. The Completed handler removes itself before running, so reusing the
		/// storyboard does not pile up handlers. Begin(this, true) starts the storyboard on this
		/// control as a controllable one.
		/// </summary>
		void RunAnimation(Storyboard animation, System.Action completedAction = null) {
			if (animation == null) return;
			AnimationInProgress = true;
			EventHandler completed = null;
			completed = (o, e) => {
				animation.Completed -= completed;
				if (completedAction != null)
					completedAction();
				AnimationInProgress = false;
			};
			animation.Completed += completed;
			animation.Begin(this, true);
		}
		/// <summary>
		/// Attaches the same thirteen handlers that UnsubscribeEvents removes; an event added to
		/// one list must also go into the other, or a replaced model keeps calling this control.
		/// </summary>
		void SubscribeEvents(DashboardViewModelXpf viewModel) {
			viewModel.DrillDownPerformed += OnDrillDownPerformed;
			viewModel.DrillUpPerformed += OnDrillUpPerformed;
			viewModel.MasterFilterCleared += OnMasterFilterCleared;
			viewModel.MasterFilterSet += OnMasterFilterSet;
			viewModel.ItemMouseUp += OnDashboardItemMouseUp;
			viewModel.ItemMouseDown += OnDashboardItemMouseDown;
			viewModel.ItemMouseDoubleClick += OnDashboardItemMouseDoubleClick;
			viewModel.ItemMouseMove += OnDashboardItemMouseMove;
			viewModel.ItemMouseWheel += OnDashboardItemMouseWheel;
			viewModel.ItemMouseEnter += OnDashboardItemMouseEnter;
			viewModel.ItemMouseLeave += OnDashboardItemMouseLeave;
			viewModel.ItemVisualInteractivity += OnDashboardItemVisualInteractivity;
			viewModel.ItemSelectionChanged += OnDashboardItemSelectionChanged;
		}
		/// <summary>
		/// Accepts null, so it can be called before any model or fullscreen model exists.
		/// </summary>
		void UnsubscribeEvents(DashboardViewModelXpf viewModel) {
			if (viewModel != null) {
				viewModel.DrillDownPerformed -= OnDrillDownPerformed;
				viewModel.DrillUpPerformed -= OnDrillUpPerformed;
				viewModel.MasterFilterCleared -= OnMasterFilterCleared;
				viewModel.MasterFilterSet -= OnMasterFilterSet;
				viewModel.ItemMouseUp -= OnDashboardItemMouseUp;
				viewModel.ItemMouseDown -= OnDashboardItemMouseDown;
				viewModel.ItemMouseDoubleClick -= OnDashboardItemMouseDoubleClick;
				viewModel.ItemMouseMove -= OnDashboardItemMouseMove;
				viewModel.ItemMouseWheel -= OnDashboardItemMouseWheel;
				viewModel.ItemMouseEnter -= OnDashboardItemMouseEnter;
				viewModel.ItemMouseLeave -= OnDashboardItemMouseLeave;
				viewModel.ItemVisualInteractivity -= OnDashboardItemVisualInteractivity;
				viewModel.ItemSelectionChanged -= OnDashboardItemSelectionChanged;
			}
		}
		/// <summary>
		/// Each forwarding handler re-raises the view model's event with this control as sender and
		/// the same args object, so changes a subscriber makes to the args reach the view model.
		/// </summary>
		void OnDrillDownPerformed(object sender, DrillActionEventArgs e) {
			if (DrillDownPerformed != null)
				DrillDownPerformed(this, e);
		}
		void OnDrillUpPerformed(object sender, DrillActionEventArgs e) {
			if (DrillUpPerformed != null)
				DrillUpPerformed(this, e);
		}
		void OnMasterFilterCleared(object sender, MasterFilterClearedEventArgs e) {
			if (MasterFilterCleared != null)
				MasterFilterCleared(this, e);
		}
		void OnMasterFilterSet(object sender, MasterFilterSetEventArgs e) {
			if (MasterFilterSet != null)
				MasterFilterSet(this, e);
		}
		void OnDashboardItemMouseWheel(object sender, DashboardItemMouseWpfEventArgs e) {
			if (DashboardItemMouseWheel != null)
				DashboardItemMouseWheel(this, e);
		}
		void OnDashboardItemMouseEnter(object sender, DashboardItemMouseWpfEventArgs e) {
			if (DashboardItemMouseEnter != null)
				DashboardItemMouseEnter(this, e);
		}
		void OnDashboardItemMouseLeave(object sender, DashboardItemMouseWpfEventArgs e) {
			if (DashboardItemMouseLeave != null)
				DashboardItemMouseLeave(this, e);
		}
		void OnDashboardItemMouseDoubleClick(object sender, DashboardItemMouseActionWpfEventArgs e) {
			if (DashboardItemMouseDoubleClick != null)
				DashboardItemMouseDoubleClick(this, e);
		}
		void OnDashboardItemMouseUp(object sender, DashboardItemMouseActionWpfEventArgs e) {
			if (DashboardItemMouseUp != null)
				DashboardItemMouseUp(this, e);
		}
		void OnDashboardItemMouseDown(object sender, DashboardItemMouseActionWpfEventArgs e) {
			if (DashboardItemMouseDown != null)
				DashboardItemMouseDown(this, e);
		}
		void OnDashboardItemMouseMove(object sender, DashboardItemMouseActionWpfEventArgs e) {
			if (DashboardItemMouseMove != null)
				DashboardItemMouseMove(this, e);
		}
		void OnDashboardItemVisualInteractivity(object sender, DashboardItemVisualInteractivityWpfEventArgs e) {
			if (DashboardItemVisualInteractivity != null)
				DashboardItemVisualInteractivity(this, e);
		}
		void OnDashboardItemSelectionChanged(object sender, DashboardItemSelectionChangedWpfEventArgs e) {
			if (DashboardItemSelectionChanged != null)
				DashboardItemSelectionChanged(this, e);
		}
		/// <summary>
		/// Copies the fullscreen state back into the main model and reloads data only when Assign
		/// reports a change. The item is then hidden and detached, its visual interactivity is
		/// copied back, and only then is the model cleared, since every step before that still
		/// reads it.
		/// </summary>
		void ClearFullscreenItem() {
			if (DashboardViewModel.Assign(FullscreenDashboardViewModel))
				DashboardViewModel.LoadData();
			ActualMaximizedDashboardItemVisibility = Visibility.Collapsed;
			UnsubscribeEvents(FullscreenDashboardViewModel);
			DashboardViewModel.AssignVisualInteractivity(FullscreenDashboardViewModel);
			FullscreenDashboardViewModel = null;
		}
		/// <summary>
		/// True from Invalidate until UpdateDashboard begins, so repeated Invalidate calls in
		/// between merge into one dispatcher call.
		/// </summary>
		private bool IsUpdateRequired { get; set; }
		/// <summary>
		/// Marks the main model invalid, which also queues an update; the rebuild itself happens in
		/// UpdateDashboardViewModel.
		/// </summary>
		void InvalidateDashboardModel() {
			IsDashboardViewModelValid = false;
			Invalidate();
		}
		void InvalidateFullscreenDashboardModel() {
			IsFullscreenDashboardViewModelValid = false;
			Invalidate();
		}
		/// <summary>
		/// Three Invalidate calls before the dispatcher runs still give one UpdateDashboard. Before
		/// the control loads, PerformPostpone holds the dispatch, and the Loaded handler runs it.
		/// Input priority runs the update after any pending data-binding work.
		/// </summary>
		internal void Invalidate() {
			if (IsUpdateRequired)
				return;
			IsUpdateRequired = true;
			UpdateAction.PerformPostpone(() => {
				Dispatcher.BeginInvoke(new System.Action(UpdateDashboard), System.Windows.Threading.DispatcherPriority.Input);
			});
		}
		/// <summary>
		/// Placeholder model over a new, empty Dashboard, used whenever the control is valid but
		/// has no real dashboard model.
		/// </summary>
		protected virtual DashboardViewModelXpf CreateNullDashboardViewModel() {
			return ViewModelSource.Create(() => new NullDashboardViewModel(new XPFService(this, this, new Dashboard())));
		}
		/// <summary>
		/// Virtual so a derived control can supply its own model; the base version marks every item
		/// invalid, copies the control-level Allow settings and attaches a new export view model.
		/// </summary>
		protected virtual DashboardViewModelXpf CreateDashboardViewModel(IXPFService service) {
			DashboardViewModelXpf dashboardModel = ViewModelSource.Create(() => new DashboardViewModelXpf(service, false));
			dashboardModel.InvalidateAllItems();
			InitializeDashboardViewModel(dashboardModel);
			dashboardModel.ExportViewModel = dashboardModel.CreateExportViewModel();
			return dashboardModel;
		}
		/// <summary>
		/// Copies the Allow settings at creation; later changes reach only the main model, through
		/// the OnAllow... overrides below.
		/// </summary>
		void InitializeDashboardViewModel(DashboardViewModelXpf viewModel) {
			viewModel.DashboardControl = this;
			viewModel.AllowPrintDashboard = AllowPrintDashboard;
			viewModel.SetAllowPrintDashboardItems(AllowPrintDashboardItems);
			viewModel.SetAllowMaximizeDashboardItems(AllowMaximizeDashboardItems);
		}
		void OnMaximizedDashboardItemNameChanged() {
			InvalidateFullscreenDashboardModel();
			InvalidateTitle();
		}
		/// <summary>
		/// These overrides update only the main model; a fullscreen model keeps the Allow values it
		/// was built with until it is rebuilt.
		/// </summary>
		protected override void OnAllowPrintDashboardChanged(bool oldValue, bool newValue) {
			DashboardViewModel.Do(x => x.AllowPrintDashboard = newValue);
		}
		protected override void OnAllowPrintDashboardItemsChanged(bool oldValue, bool newValue) {
			DashboardViewModel.Do(x => x.SetAllowPrintDashboardItems(newValue));
		}
		protected override void OnAllowMaximizeDashboardItemsChanged(bool oldValue, bool newValue) {
			DashboardViewModel.Do(x => x.SetAllowMaximizeDashboardItems(newValue));
		}
		#region Dashboard
		public Dashboard Dashboard {
			get { return (Dashboard)GetValue(DashboardProperty); }
			set { SetValue(DashboardProperty, value); }
		}
		public object DashboardSource {
			get { return GetValue(DashboardSourceProperty); }
			set { SetValue(DashboardSourceProperty, value); }
		}
		/// <summary>
		/// True while the current Dashboard was created by this control (from a Type, file,
		/// resource or stream), which makes OnDashboardChanged dispose it when it is replaced.
		/// </summary>
		bool isInternalDashboard;
		/// <summary>
		/// Cleans up whatever belongs to the old dashboard, then queues rebuilds. The flag is reset
		/// at the end, which is why LoadDashboard and OnDashboardSourceChanged set it to true only
		/// after assigning Dashboard.
		/// </summary>
		protected virtual void OnDashboardChanged(Dashboard oldValue, Dashboard newValue) {
			if (isInternalDashboard) {
				if (oldValue != null)
					oldValue.Dispose();
				if(DashboardWeakRef != null)
					DashboardWeakRef.Dispose();
			}
			// The maximized view is closed while the old main model still exists, since
			// ClearFullscreenItem writes its state back into that model.
			if (FullscreenDashboardViewModel != null)
				ClearFullscreenItem();
			if (newValue == null)
				DashboardViewModel = DashboardModelWeakRef = null;
			else {
				DashboardWeakRef = newValue;
				// Queues every data source of the new dashboard by name, so the next UpdateData
				// invalidates all of its data items.
				InvalidateAllDataSources(newValue);
			}
			InvalidateDashboardModel();
			InvalidateTitle();
			isInternalDashboard = false;
		}
		/// <summary>
		/// Only one branch matches, since the new value has one runtime type; any other value,
		/// including null, does nothing. A Type that does not derive from Dashboard sets Dashboard
		/// to null. A string is tried as an existing file path first and otherwise as a URI for an
		/// application resource stream. A Stream is read as given and not disposed here.
		/// </summary>
		protected virtual void OnDashboardSourceChanged(object oldValue, object newValue) {
			(newValue as Type).Do(x => {
				this.Dashboard = x != null && typeof(Dashboard).IsAssignableFrom(x) ? Activator.CreateInstance(x) as Dashboard : null;
				isInternalDashboard = true;
			});
			(newValue as string).Do(x => {
				if (File.Exists(x)) {
					LoadDashboard(x);
				} else {
					Uri uri;
					if (Uri.TryCreate(x, UriKind.RelativeOrAbsolute, out uri)) {
						// The resource stream is disposed once the dashboard has been read from
						// it.
						using (Stream stream = Application.GetResourceStream(uri).Stream)
							LoadDashboard(stream);
					}
				}
			});
			(newValue as Stream).Do(x => LoadDashboard(x));
		}
		#endregion
		#region Title
		public object TitleContent {
			get { return GetValue(TitleContentProperty); }
			set { SetValue(TitleContentProperty, value); }
		}
		public DataTemplate TitleContentTemplate {
			get { return (DataTemplate)GetValue(TitleContentTemplateProperty); }
			set { SetValue(TitleContentTemplateProperty, value); }
		}
		public DataTemplateSelector TitleContentTemplateSelector {
			get { return (DataTemplateSelector)GetValue(TitleContentTemplateSelectorProperty); }
			set { SetValue(TitleContentTemplateSelectorProperty, value); }
		}
		public System.Windows.Visibility? TitleVisibility {
			get { return (System.Windows.Visibility?)GetValue(TitleVisibilityProperty); }
			set { SetValue(TitleVisibilityProperty, value); }
		}
		public System.Windows.HorizontalAlignment? TitleAlignment {
			get { return (System.Windows.HorizontalAlignment?)GetValue(TitleAlignmentProperty); }
			set { SetValue(TitleAlignmentProperty, value); }
		}
		/// <summary>
		/// Virtual hook shared by all title properties; the base version only marks the title
		/// invalid and queues an update.
		/// </summary>
		protected virtual void OnTitleChanged() {
			InvalidateTitle();
		}
		/// <summary>
		/// Derived controls can call this to force a title refresh on the next update pass.
		/// </summary>
		protected virtual void InvalidateTitle() {
			IsTitleValid = false;
			Invalidate();
		}
		#endregion
		#region Fullscreen model
		public FullscreenDashboardViewModelXpf FullscreenDashboardViewModel {
			get { return (FullscreenDashboardViewModelXpf)GetValue(FullscreenDashboardViewModelProperty); }
			protected set { SetValue(FullscreenDashboardViewModelPropertyKey, value); }
		}
		#endregion
		#region AllowMaximizeAnimation
		public bool AllowMaximizeAnimation {
			get { return (bool)GetValue(AllowMaximizeAnimationProperty); }
			set { SetValue(AllowMaximizeAnimationProperty, value); }
		}
		#endregion
		#region maximized item
		public string MaximizedDashboardItemName {
			get { return (string)GetValue(MaximizedDashboardItemNameProperty); }
			set { SetValue(MaximizedDashboardItemNameProperty, value); }
		}
		#endregion
		#region load behavior
		public DocumentLoadingBehavior ObjectDataSourceLoadingBehavior {
			get { return (DocumentLoadingBehavior)GetValue(ObjectDataSourceLoadingBehaviorProperty); }
			set { SetValue(ObjectDataSourceLoadingBehaviorProperty, value); }
		}
		#endregion
		#region ASync Loading
		/// <summary>
		/// The three Async events are raised on whatever thread calls the provider method, without
		/// Dispatcher.Invoke, while ConfigureDataConnection is marshalled to the UI thread.
		/// </summary>
		public event ExcelDataSourceBeforeFillEventHandler AsyncExcelDataSourceBeforeFill;
		public event DataLoadingEventHandler AsyncDataLoading;
		public event ValidateDashboardCustomSqlQueryEventHandler AsyncValidateCustomSqlQuery;
		public event DashboardConfigureDataConnectionEventHandler ConfigureDataConnection;
		#endregion
		#region ASync internal
		/// <summary>
		/// Each of these is raised through Dispatcher.Invoke, so its handlers run on the UI thread
		/// while the calling thread waits.
		/// </summary>
		public event ConfigureItemDataCalculationEventHandler ConfigureItemDataCalculation;
		public event ConnectionErrorWpfEventHandler ConnectionError;
		public event DashboardCustomAssemblyLoadingEventHandler CustomAssemblyLoading;
		public event DashboardCustomFilterExpressionEventHandler CustomFilterExpression;
		public event CustomPaletteEventHandler CustomPalette;
		#endregion
		/// <summary>
		/// CustomParameters and DataLoadingError are marshalled to the UI thread; the three export
		/// events are raised on the calling thread; the drill and master-filter events are
		/// forwarded from the view models.
		/// </summary>
		public event CustomParametersEventHandler CustomParameters;
		public event DataLoadingErrorEventHandler DataLoadingError;
		public event BeforeExportDocumentEventHandler BeforeExportDocument;
		public event CustomExportEventHandler CustomExport;
		public event CustomizeExportDocumentEventHandler CustomizeExportDocument;
		public event DrillActionEventHandler DrillDownPerformed;
		public event DrillActionEventHandler DrillUpPerformed;
		public event MasterFilterClearedEventHandler MasterFilterCleared;
		public event MasterFilterSetEventHandler MasterFilterSet;
		#region Events
		/// <summary>
		/// DashboardLoaded is raised only by LoadDashboard; the item mouse, visual interactivity
		/// and selection events come through SubscribeEvents from whichever model is active.
		/// </summary>
		public event DashboardLoadedEventHandler DashboardLoaded;
		public event DashboardItemMouseWpfEventHandler DashboardItemMouseWheel;
		public event DashboardItemMouseWpfEventHandler DashboardItemMouseEnter;
		public event DashboardItemMouseWpfEventHandler DashboardItemMouseLeave;
		public event DashboardItemMouseActionWpfEventHandler DashboardItemMouseDoubleClick;
		public event DashboardItemMouseActionWpfEventHandler DashboardItemMouseUp;
		public event DashboardItemMouseActionWpfEventHandler DashboardItemMouseDown;
		public event DashboardItemMouseActionWpfEventHandler DashboardItemMouseMove;
		public event DashboardItemVisualInteractivityWpfEventHandler DashboardItemVisualInteractivity;
		public event DashboardItemSelectionChangedWpfEventHandler DashboardItemSelectionChanged;
		#endregion
		#region Initial State Events
		public event SetInitialDashboardStateWpfEventHandler SetInitialDashboardState;
		/// <summary>
		/// Raised by other code with the args it builds; does nothing when no handler is attached.
		/// </summary>
		internal void RaiseInitialState(SetInitialDashboardStateWpfEventArgs args) {
			if(SetInitialDashboardState != null)
				SetInitialDashboardState(this, args);
		}
		#endregion
		#region Dashboard
		/// <summary>
		/// Reads the file into a new Dashboard and assigns it through the shared LoadDashboard
		/// path.
		/// </summary>
		public void LoadDashboard(string path) {
			LoadDashboard(d => d.LoadFromXml(path));
		}
		public void LoadDashboard(Stream stream) {
			LoadDashboard(d => d.LoadFromXml(stream));
		}
		/// <summary>
		/// Subscribers to DashboardLoaded all share one args object and may swap in another
		/// dashboard; whatever e.Dashboard holds after the last one is assigned. The control marks
		/// the result as its own after the assignment, so it disposes it later, even when a handler
		/// supplied it.
		/// </summary>
		protected void LoadDashboard(System.Action<Dashboard> loadInternal) {
			Dashboard dashboard = new Dashboard();
			loadInternal(dashboard);
			DashboardLoaded.Do(x => {
				DashboardLoadedEventArgs e = new DashboardLoadedEventArgs {
					Dashboard = dashboard
				};
				x(this, e);
				dashboard = e.Dashboard;
			});
			Dashboard = dashboard;
			this.isInternalDashboard = true;
		}
		#endregion
		#region DashboardState
		/// <summary>
		/// Returns null when there is no main model.
		/// </summary>
		public DashboardState GetDashboardState() {
			if (DashboardViewModel != null)
				return DashboardViewModel.GetDashboardState();
			return null;
		}
		/// <summary>
		/// Applies the state to the main model and then reloads every data source at once; with no
		/// model, the state is ignored.
		/// </summary>
		public void SetDashboardState(DashboardState state) {
			if (DashboardViewModel != null) {
				DashboardViewModel.SetDashboardState(state);
				ReloadData();
			}
		}
		#endregion
		/// <summary>
		/// Names of data sources waiting for their items to be invalidated; a name can be added
		/// twice, and UpdateData only checks membership.
		/// </summary>
		readonly List<string> invalidateDataSourcesNames = new List<string>();
		#region invalidate/update/reload
		/// <summary>
		/// Only marks data as stale and queues an update; data loads in that update's UpdateData,
		/// or at once through ReloadData.
		/// </summary>
		public void InvalidateData() {
			Dashboard dashboard = this.Dashboard;
			if (dashboard != null) {
				InvalidateAllDataSources(dashboard);
			}
			Invalidate();
		}
		/// <summary>
		/// Throws ArgumentException when the name does not belong to a data item (a group, for
		/// example); an item without a data source only queues the update.
		/// </summary>
		public void InvalidateData(string dashboardItemName) {
			Dashboard dashboard = this.Dashboard;
			if (dashboard != null) {
				DataDashboardItem dashboardItem = dashboard.Items[dashboardItemName] as DataDashboardItem;
				if (dashboardItem == null)
					throw new ArgumentException(DashboardMessageHelper.MessageInteractivityDashboardItemNotFound);
				IDashboardDataSource dataSource = dashboardItem.DataSource;
				if (dataSource != null)
					InvalidateDataSource(dataSource.ComponentName);
			}
			Invalidate();
		}
		/// <summary>
		/// With sources A and B pending, and items X on A and Y on C, only X is invalidated in both
		/// the main and the fullscreen model, the list is emptied, and data loads. With nothing
		/// pending, it loads data without invalidating any item.
		/// </summary>
		public void UpdateData() {
			if (invalidateDataSourcesNames.Count > 0) {
				Dashboard dashboard = this.Dashboard;
				DashboardViewModelXpf viewModel = this.DashboardViewModel;
				FullscreenDashboardViewModelXpf fullscreenViewModel = this.FullscreenDashboardViewModel;
				if (dashboard != null && viewModel != null) {
					foreach (DashboardItem item in dashboard.Items) {
						DataDashboardItem dataDashboardItem = item as DataDashboardItem;
						if (dataDashboardItem != null && dataDashboardItem.DataSource != null && invalidateDataSourcesNames.Contains(dataDashboardItem.DataSource.ComponentName)) {
							string itemName = dataDashboardItem.ComponentName;
							viewModel.InvalidateItem(itemName);
							if (fullscreenViewModel != null)
								fullscreenViewModel.InvalidateItem(itemName);
						}
					}
				}
				invalidateDataSourcesNames.Clear();
				this.LoadDashboardData();
				return;
			}
			this.LoadDashboardData();
		}
		/// <summary>
		/// Does the work synchronously; InvalidateData also queues an UpdateDashboard, whose own
		/// UpdateData then finds the list empty and only reloads.
		/// </summary>
		public void ReloadData() {
			this.InvalidateData();
			this.UpdateData();
		}
		public void ReloadData(string dashboardItemName) {
			this.InvalidateData(dashboardItemName);
			this.UpdateData();
		}
		/// <summary>
		/// Queues every data source of the given dashboard, which also asks both models' data
		/// services to reload each of them.
		/// </summary>
		void InvalidateAllDataSources(Dashboard dashboard) {
			dashboard.DataSources.ForEach((IDashboardDataSource d) => InvalidateDataSource(d.ComponentName));
		}
		/// <summary>
		/// Records the name for UpdateData and tells the data services of both existing models to
		/// reload that source.
		/// </summary>
		void InvalidateDataSource(string dataSourceName) {
			this.invalidateDataSourcesNames.Add(dataSourceName);
			if (this.DashboardViewModel != null)
				this.DashboardViewModel.XpfDataService.ReloadDataSource(dataSourceName);
			if (this.FullscreenDashboardViewModel == null)
				return;
			this.FullscreenDashboardViewModel.XpfDataService.ReloadDataSource(dataSourceName);
		}
		/// <summary>
		/// In design mode, object data sources are not processed, but both models still load. The
		/// callback shows a Yes/No warning about a missing key field and returns true only when the
		/// user picks No.
		/// </summary>
		void LoadDashboardData() {
			if(!POCOViewModelExtensions.IsInDesignMode(this)) {
				Dashboard dashboard = this.Dashboard;
				if(dashboard != null) {
					IEnumerable<ObjectDataSource> objDataSources = dashboard.DataSources.OfType<ObjectDataSource>();
					new ObjectDataSourceProcessor().ProcessDataSources(objDataSources, this.ObjectDataSourceLoadingBehavior, () => DXMessageBox.Show(this, DataAccessLocalizer.GetString(DataAccessStringId.ObjectDataSourceKeyFieldMissingWarning), "Warning", MessageBoxButton.YesNo) == MessageBoxResult.No);
				}
			}
			this.DashboardViewModel.Do(x => x.LoadData());
			this.FullscreenDashboardViewModel.Do(x => x.LoadData());
		}
		void LoadFullscreenDashboardData() {
			FullscreenDashboardViewModel.LoadData();
		}
		/// <summary>
		/// Runs the update that Invalidate held back while the control was not loaded.
		/// </summary>
		void OnDashboardControlLoaded(object sender, System.Windows.RoutedEventArgs e) {
			UpdateAction.Perform();
		}
		#endregion
		#region Layout
		/// <summary>
		/// Does nothing without a Dashboard; FileMode.Create replaces any existing file.
		/// </summary>
		public void SaveDashboardLayout(string filePath) {
			if (Dashboard == null)
				return;
			using (Stream stream = new FileStream(filePath, FileMode.Create, FileAccess.Write))
				SaveDashboardLayout(stream);
		}
		/// <summary>
		/// The stream overloads check for a main model instead of a Dashboard; with no model,
		/// nothing is written or read.
		/// </summary>
		public void SaveDashboardLayout(Stream stream) {
			DashboardViewModelXpf viewModel = DashboardViewModel;
			if (viewModel != null)
				viewModel.SaveDashboardLayout(stream);
		}
		public void LoadDashboardLayout(string filePath) {
			if (Dashboard == null)
				return;
			using (Stream stream = new FileStream(filePath, FileMode.Open, FileAccess.Read))
				LoadDashboardLayout(stream);
		}
		public void LoadDashboardLayout(Stream stream) {
			DashboardViewModelXpf viewModel = DashboardViewModel;
			if (viewModel != null)
				viewModel.LoadDashboardLayout(stream);
		}
		/// <summary>
		/// Rewinds the buffer before reading it; if there is no model, nothing is written and the
		/// result is an empty string.
		/// </summary>
		public string GetDashboardLayout() {
			string layout;
			using (MemoryStream stream = new MemoryStream()) {
				SaveDashboardLayout(stream);
				stream.Position = 0;
				using (StreamReader reader = new StreamReader(stream))
					layout = reader.ReadToEnd();
			}
			return layout;
		}
		/// <summary>
		/// Null or empty input is ignored. The writer is flushed and the stream rewound before
		/// loading, or the reader would find no bytes; disposing the writer also closes the buffer.
		/// </summary>
		public void SetDashboardLayout(string layout) {
			if (string.IsNullOrEmpty(layout))
				return;
			using (MemoryStream stream = new MemoryStream()) {
				using (StreamWriter writer = new StreamWriter(stream)) {
					writer.Write(layout);
					writer.Flush();
					stream.Position = 0;
					LoadDashboardLayout(stream);
				}
			}
		}
		#endregion
		#region interfaces
		/// <summary>
		/// The Dashboard's handler runs first, then the control's, both on the UI thread and with
		/// the same args, so the control's handler sees the Dashboard's changes to the parameter
		/// list that is returned.
		/// </summary>
		List<IParameter> IServiceCustomParametersProvider.CustomizeParameters(string dashboardId, List<IParameter> parameters) {
			var args = new CustomParametersEventArgs(parameters);
			if(DashboardWeakRef.NeedToRaiseCustomParameters()) {
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseCustomParameters(args)));
			}
			this.CustomParameters.Do(x => Dispatcher.Invoke(new Action(() => x(this, args))));
			return args.Parameters;
		}
		/// <summary>
		/// With no handler, the result is whatever ConfigureItemDataCalculationEventArgs sets by
		/// default.
		/// </summary>
		bool ICustomizeItemDataCalculationService.GetCalculateAllTotals(string dashboardId, string itemId) {
			var eventArgs = new ConfigureItemDataCalculationEventArgs(itemId);
			if(ConfigureItemDataCalculation != null) {
				Dispatcher.Invoke(new Action(() => ConfigureItemDataCalculation(this, eventArgs)));
			}
			return eventArgs.CalculateAllTotals;
		}
		/// <summary>
		/// Ignores the default and every id; the TimeSpan is 0x7FFFFFFF = 2,147,483,647 ticks of
		/// 100 ns, about 214.7 seconds.
		/// </summary>
		TimeSpan IDataSourceLifeCycleConfigurator.GetRefreshTimeout(string dashboardId, string dataSourceId, string queryName, TimeSpan defaultRefreshTimeout) {
			return new TimeSpan(0x7FFFFFFF);
		}
		void ICustomPaletteProvider.RequestCustomPalette(string dashboardId, CustomPaletteEventArgs eventArgs) {
			if(CustomPalette != null) {
				Dispatcher.Invoke(new Action(() => CustomPalette(this, eventArgs)));
			}
		}
		/// <summary>
		/// The control fills every provider role itself, except the object data source fill
		/// service, which is null, and the schema provider, which is the field above.
		/// </summary>
		IServiceDataConnectionParametersProvider IFillDataSourceEventsProvider.DataConnectionParametersProvider { get { return this; } }
		IObjectDataSourceCustomFillService IFillDataSourceEventsProvider.CustomObjectDataSourceFillService { get { return null; } }
		IDBSchemaProviderEx IFillDataSourceEventsProvider.DbSchemaProviderEx { get { return dbSchemaProvider; } }
		IServiceCustomParametersProvider IDataSourceKeyEventsProvider.CustomParametersProvider { get { return this; } }
		IDataSessionConsumer IDataSourceKeyEventsProvider.DataSessionConsumer { get { return this; } }
		IDataSourceLifeCycleConfigurator IDataEventsProvider.LifeCycleConfigurator { get { return this; } }
		ICustomPaletteProvider IDataServiceConfigurator.CustomPaletteProvider { get { return this; } }
		ICustomizeItemDataCalculationService IDataServiceConfigurator.CustomizeItemDataCalculationService { get { return this; } }
		IExportDocumentCustomizationService IDataServiceConfigurator.ExportDocumentCustomizationService { get { return this; } }
		IDashboardCustomizationService IDataServiceConfigurator.DashboardCustomizationService { get { return this; } }
		/// <summary>
		/// The Dashboard's event runs on the UI thread; AsyncValidateCustomSqlQuery then runs on
		/// the calling thread with the same args.
		/// </summary>
		void IServiceDataConnectionParametersProvider.RaiseValidateCustomSql(string dashboardId, DevExpress.DashboardCommon.ValidateDashboardCustomSqlQueryEventArgs args) {
			if(DashboardWeakRef.NeedToRaiseValidateCustomSqlQuery()) {
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseValidateCustomSqlQuery(args)));
			}
			AsyncValidateCustomSqlQuery.Do(x => x(this, args));
		}
		/// <summary>
		/// Starts from the loader's AllowLoading value; either handler may change it, and the value
		/// left after both is returned.
		/// </summary>
		bool IServiceDataConnectionParametersProvider.RaiseCustomAssemblyLoading(string dashboardId, string dataSourceName, string dataSourceComponentName, BeforeLoadCustomAssemblyEventArgs eventArgs) {
			var args = new DashboardCustomAssemblyLoadingEventArgs(dataSourceName, dataSourceComponentName, eventArgs.ContextName, eventArgs.AssemblyPath, eventArgs.AllowLoading);
			if(DashboardWeakRef.NeedToRaiseCustomAssemblyLoading()) {
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseCustomAssemblyLoading(args)));
			}
			this.CustomAssemblyLoading.Do(x => Dispatcher.Invoke(new Action(() => x(this, args))));
			return args.AllowLoading;
		}
		/// <summary>
		/// Whatever the Dashboard's handler returns, matched to its data source by component name,
		/// becomes the starting Data for AsyncDataLoading. If the async handler leaves Data as is,
		/// that first result is returned; if neither runs, the result is null.
		/// </summary>
		object IServiceDataConnectionParametersProvider.RaiseDataLoading(string dashboardId, string dataSourceComponentName, string dataSourceName, IEnumerable<IParameter> parameters) {
			object data = null;
			if(DashboardWeakRef.NeedToRaiseDataLoading()) {
				var dataSource = DashboardWeakRef.DataSources.FindFirst(ds => ds.ComponentName == dataSourceComponentName);
				Dispatcher.Invoke(new Action(() => data = Dashboard.RaiseDataLoading(dataSource, parameters)));
			}
			if(AsyncDataLoading != null) {
				var args = new DataLoadingEventArgs(dataSourceComponentName, dataSourceName, parameters) { Data = data };
				AsyncDataLoading(this, args);
				data = args.Data;
			}
			return data;
		}
		/// <summary>
		/// Both handlers edit the same args on the UI thread, and the connection parameters left
		/// after both are returned.
		/// </summary>
		DataConnectionParametersBase IServiceDataConnectionParametersProvider.RaiseConfigureDataConnection(string dashboardId, string connectionName, string dataSourceName, DataConnectionParametersBase parameters) {
			var args = new DashboardConfigureDataConnectionEventArgs(connectionName, dataSourceName, parameters);
			if(DashboardWeakRef.NeedToRaiseConfigureDataConnection()) {
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseConfigureDataConnection(args)));
			}
			this.ConfigureDataConnection.Do(x => Dispatcher.Invoke(new Action(() => x(this, args))));
			return args.ConnectionParameters;
		}
		/// <summary>
		/// The Dashboard's handler results are copied into args first; the control's
		/// ConnectionError then starts from those Handled, Cancel and parameter values. Its changes
		/// are copied back as well, so the caller sees the combined outcome.
		/// </summary>
		DataConnectionParametersBase IServiceDataConnectionParametersProvider.RaiseHandleConnectionError(string dashboardId, string dataSourceName, DevExpress.DataAccess.Sql.ConnectionErrorEventArgs args) {
			if(DashboardWeakRef.NeedToRaiseConnectionError()) {
				DevExpress.DashboardCommon.DashboardConnectionErrorEventArgs dashboardArgs = new DevExpress.DashboardCommon.DashboardConnectionErrorEventArgs(args.ConnectionName, dataSourceName, args.ConnectionParameters, args.Exception, null);
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseConnectionError(dashboardArgs)));
				args.Handled = dashboardArgs.Handled;
				args.Cancel = dashboardArgs.Cancel;
				args.ConnectionParameters = dashboardArgs.ConnectionParameters;
			}
			if(this.ConnectionError != null) {
				ConnectionErrorWpfEventArgs serverArgs = new ConnectionErrorWpfEventArgs(dataSourceName, args.ConnectionName, args.ConnectionParameters, args.Exception) { Handled = args.Handled, Cancel = args.Cancel };
				Dispatcher.Invoke(new Action(() => this.ConnectionError(this, serverArgs)));
				args.Handled = serverArgs.Handled;
				args.Cancel = serverArgs.Cancel;
				args.ConnectionParameters = serverArgs.ConnectionParameters;
			}
			return args.ConnectionParameters;
		}
		/// <summary>
		/// Returns null once the main model is gone, for example after Dashboard was set to null.
		/// Otherwise the filter passes through the Dashboard's handler and then the control's, each
		/// starting from the previous result.
		/// </summary>
		CriteriaOperator IServiceDataConnectionParametersProvider.RaiseCustomFilterExpression(string dashboardId, CustomFilterExpressionEventArgs eventArgs) {
			if(DashboardModelWeakRef == null)
				return null;
			CriteriaOperator filter = eventArgs.FilterExpression;
			if(DashboardWeakRef.NeedToRaiseCustomFilterExpression()) {
				CustomFilterExpressionEventArgs expressionEventArgs = new CustomFilterExpressionEventArgs(eventArgs.DataSourceComponentName, eventArgs.DataSourceName, eventArgs.QueryName) { FilterExpression = filter };
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseCustomFilterExpression(expressionEventArgs)));
				filter = expressionEventArgs.FilterExpression;
			}
			if(this.CustomFilterExpression != null) {
				// The data source is looked up by component name in the current dashboard's
				// collection.
				DashboardCustomFilterExpressionEventArgs args = new DashboardCustomFilterExpressionEventArgs(DashboardWeakRef.DataSources[eventArgs.DataSourceComponentName], eventArgs.TableName) { FilterExpression = filter };
				Dispatcher.Invoke(new Action(() => this.CustomFilterExpression(this, args)));
				filter = args.FilterExpression;
			}
			return filter;
		}
		/// <summary>
		/// The same args object reaches both handlers, the Dashboard's first, both on the UI
		/// thread.
		/// </summary>
		void IServiceDataConnectionParametersProvider.RaiseDataLoadingError(string dashboardId, DataLoadingErrorEventArgs eventArgs) {
			if(DashboardWeakRef.NeedToRaiseDataLoadingError()) {
				Dispatcher.Invoke(new Action(() => Dashboard.RaiseDataLoadingError(eventArgs)));
			}
			if(this.DataLoadingError != null) {
				Dispatcher.Invoke(new Action(() => this.DataLoadingError(this, eventArgs)));
			}
		}
		/// <summary>
		/// Raised directly on the calling thread; its args wrap the loader's BeforeFillEventArgs.
		/// </summary>
		void IServiceDataConnectionParametersProvider.RaiseExcelDataSourceBeforeFill(string dashboardId, string dataSourceComponentName, string dataSourceName, BeforeFillEventArgs e) {
			if(AsyncExcelDataSourceBeforeFill != null)
				AsyncExcelDataSourceBeforeFill(this, new ExcelDataSourceBeforeFillEventArgs(dataSourceComponentName, dataSourceName, e));
		}
		string IDataSessionConsumer.GetDataSessionId() {
			return XpfSessionId;
		}
		/// <summary>
		/// The export customization events run on the thread that calls these methods, without
		/// marshalling.
		/// </summary>
		void IExportDocumentCustomizationService.OnCustomExport(string dashboardId, DevExpress.DashboardCommon.CustomExportEventArgs args) {
			if(this.CustomExport != null)
				this.CustomExport(this, args);
		}
		void IExportDocumentCustomizationService.OnCustomizeExportDocument(string dashboardId, DevExpress.DashboardCommon.CustomizeExportDocumentEventArgs args) {
			if(this.CustomizeExportDocument != null)
				this.CustomizeExportDocument(this, args);
		}
		void IExportDocumentCustomizationService.OnBeforeExportDocument(string dashboardId, DevExpress.DashboardCommon.BeforeExportDocumentEventArgs args) {
			if(BeforeExportDocument != null)
				BeforeExportDocument(this, args);
		}
		/// <summary>
		/// The three customization calls pass straight through to the service from
		/// SetDashboardCustomizationService and are skipped while none is set.
		/// </summary>
		void IDashboardCustomizationService.CustomizeDataSourceOnDataRequest(CustomizeDataSourceEventArgs args) {
			if (dashboardCustomizationService != null) {
				dashboardCustomizationService.CustomizeDataSourceOnDataRequest(args);
			}
		}
		void IDashboardCustomizationService.CustomizeFieldList(CustomizeFieldListEventArgs fieldListEventArgs) {
			if (dashboardCustomizationService != null) {
				dashboardCustomizationService.CustomizeFieldList(fieldListEventArgs);
			}
		}
		void IDashboardCustomizationService.CustomizeDashboardItemOnDataRequest(CustomizeDashboardItemEventArgs args) {
			if (dashboardCustomizationService != null) {
				dashboardCustomizationService.CustomizeDashboardItemOnDataRequest(args);
			}
		}
		void IDashboardCustomizationProvider.SetDashboardCustomizationService(IDashboardCustomizationService customizationService) {
			dashboardCustomizationService = customizationService;
		}
		#endregion
		#region IBaseDashboardControl Members
		/// <summary>
		/// Only the main model's parameters view model is refreshed.
		/// </summary>
		protected override void OnShowParametersButtonChanged() {
			DashboardViewModel.Do(x => x.ParametersViewModel.Update());
		}
		#endregion
		/// <summary>
		/// Looks in the fullscreen model first, so interactivity calls act on the maximized copy
		/// while one exists; names not found there fall back to the main model, which throws
		/// ArgumentException when the name is unknown.
		/// </summary>
		BaseDashboardItemViewModelXpf GetItemModel(string dashboardItemName) {
			DashboardViewModelXpf viewModel = FullscreenDashboardViewModel;
			BaseDashboardItemViewModelXpf viewModelItem;
			if (viewModel != null) {
				viewModelItem = viewModel.GetItemModel(dashboardItemName);
				if (viewModelItem != null)
					return viewModelItem;
			}
			viewModel = DashboardViewModel;
			viewModelItem = viewModel.GetItemModel(dashboardItemName);
			if (viewModelItem == null)
				throw new ArgumentException(DashboardMessageHelper.MessageInteractivityDashboardItemNotFound);
			return viewModelItem;
		}
		#region Item data
		/// <summary>
		/// Returns null until the item view model has loaded; the interactivity methods use that
		/// null to throw MessageInteractivityNotLoaded.
		/// </summary>
		public MultiDimensionalData GetItemData(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (!viewModelItem.IsLoaded)
				return null;
			return viewModelItem.MultiDimensionalData;
		}
		/// <summary>
		/// The null casts pick the UnderlyingDataTargetValue overload, so no axis-point duplicate
		/// check runs.
		/// </summary>
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName) {
			return GetUnderlyingData(dashboardItemName, (IList<UnderlyingDataTargetValue>)null, (IList<string>)null);
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName, IList<string> dataMembers) {
			return GetUnderlyingData(dashboardItemName, (IList<UnderlyingDataTargetValue>)null, dataMembers);
		}
		/// <summary>
		/// Each axis may appear once among the target points; two points on the same axis give 1
		/// distinct name against a count of 2 and throw ArgumentException.
		/// </summary>
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName, IList<AxisPoint> targetValues, IList<string> dataMembers) {
			if (targetValues.Select(p => p.AxisName).Distinct().Count() != targetValues.Count())
				throw new ArgumentException(DashboardMessageHelper.MessageSameAxisPointsWarning);
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.GetUnderlyingData(targetValues, dataMembers);
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName, IList<UnderlyingDataTargetValue> targetValues, IList<string> dataMembers) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.GetUnderlyingData(targetValues, dataMembers);
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName, IList<AxisPoint> targetValues) {
			return GetUnderlyingData(dashboardItemName, targetValues, (IList<string>)null);
		}
		public DashboardUnderlyingDataSet GetUnderlyingData(string dashboardItemName, IList<UnderlyingDataTargetValue> targetValues) {
			return GetUnderlyingData(dashboardItemName, targetValues, (IList<string>)null);
		}
		#endregion
		#region ExportToPdf
		/// <summary>
		/// The options-free export overloads use the control's shared options; the whole-dashboard
		/// forms pass a null item name with EntireDashboard, and the item forms pass the name with
		/// SingleItem.
		/// </summary>
		public void ExportToPdf(Stream stream) {
			ExportToPdf(stream, PdfExportOptions);
		}
		public void ExportToPdf(Stream stream, DashboardPdfExportOptions options) {
			this.PerformExport(stream, null, DashboardExportFormat.Pdf, DashboardExportMode.EntireDashboard, options);
		}
		public void ExportToPdf(string filePath) {
			ExportToPdf(filePath, PdfExportOptions);
		}
		public void ExportToPdf(string filePath, DashboardPdfExportOptions options) {
			this.PerformExport(filePath, null, DashboardExportFormat.Pdf, DashboardExportMode.EntireDashboard, options);
		}
		#endregion
		#region ExportToImage
		public void ExportToImage(Stream stream) {
			ExportToImage(stream, ImageExportOptions);
		}
		public void ExportToImage(Stream stream, DashboardImageExportOptions options) {
			this.PerformExport(stream, null, DashboardExportFormat.Image, DashboardExportMode.EntireDashboard, options);
		}
		public void ExportToImage(string filePath) {
			ExportToImage(filePath, ImageExportOptions);
		}
		public void ExportToImage(string filePath, DashboardImageExportOptions options) {
			this.PerformExport(filePath, null, DashboardExportFormat.Image, DashboardExportMode.EntireDashboard, options);
		}
		#endregion
		#region ExportToExcel
		public void ExportToExcel(Stream stream) {
			ExportToExcel(stream, ExcelExportOptions);
		}
		public void ExportToExcel(Stream stream, DashboardExcelExportOptions options) {
			this.PerformExport(stream, null, DashboardExportFormat.Excel, DashboardExportMode.EntireDashboard, options);
		}
		public void ExportToExcel(string filePath) {
			ExportToExcel(filePath, ExcelExportOptions);
		}
		public void ExportToExcel(string filePath, DashboardExcelExportOptions options) {
			this.PerformExport(filePath, null, DashboardExportFormat.Excel, DashboardExportMode.EntireDashboard, options);
		}
		#endregion
		#region ExportDashboardItemToPDF
		public void ExportDashboardItemToPdf(string dashboardItemName, Stream stream) {
			ExportDashboardItemToPdf(dashboardItemName, stream, PdfExportOptions);
		}
		public void ExportDashboardItemToPdf(string dashboardItemName, Stream stream, DashboardPdfExportOptions options) {
			this.PerformExport(stream, dashboardItemName, DashboardExportFormat.Pdf, DashboardExportMode.SingleItem, options);
		}
		public void ExportDashboardItemToPdf(string dashboardItemName, string filePath) {
			ExportDashboardItemToPdf(dashboardItemName, filePath, PdfExportOptions);
		}
		public void ExportDashboardItemToPdf(string dashboardItemName, string filePath, DashboardPdfExportOptions options) {
			this.PerformExport(filePath, dashboardItemName, DashboardExportFormat.Pdf, DashboardExportMode.SingleItem, options);
		}
		#endregion
		#region ExportDashboardItemToImage
		public void ExportDashboardItemToImage(string dashboardItemName, Stream stream) {
			ExportDashboardItemToImage(dashboardItemName, stream, ImageExportOptions);
		}
		public void ExportDashboardItemToImage(string dashboardItemName, Stream stream, DashboardImageExportOptions options) {
			this.PerformExport(stream, dashboardItemName, DashboardExportFormat.Image, DashboardExportMode.SingleItem, options);
		}
		public void ExportDashboardItemToImage(string dashboardItemName, string filePath) {
			ExportDashboardItemToImage(dashboardItemName, filePath, ImageExportOptions);
		}
		public void ExportDashboardItemToImage(string dashboardItemName, string filePath, DashboardImageExportOptions options) {
			this.PerformExport(filePath, dashboardItemName, DashboardExportFormat.Image, DashboardExportMode.SingleItem, options);
		}
		#endregion
		#region ExportDashboardItemToExcel
		public void ExportDashboardItemToExcel(string dashboardItemName, Stream stream) {
			ExportDashboardItemToExcel(dashboardItemName, stream, ExcelExportOptions);
		}
		public void ExportDashboardItemToExcel(string dashboardItemName, Stream stream, DashboardExcelExportOptions options) {
			this.PerformExport(stream, dashboardItemName, DashboardExportFormat.Excel, DashboardExportMode.SingleItem, options);
		}
		public void ExportDashboardItemToExcel(string dashboardItemName, string filePath) {
			ExportDashboardItemToExcel(dashboardItemName, filePath, ExcelExportOptions);
		}
		public void ExportDashboardItemToExcel(string dashboardItemName, string filePath, DashboardExcelExportOptions options) {
			this.PerformExport(filePath, dashboardItemName, DashboardExportFormat.Excel, DashboardExportMode.SingleItem, options);
		}
		#endregion
		#region PerformExport
		/// <summary>
		/// The export size is the control's current rendered size cut to whole pixels, so a control
		/// not yet laid out exports with a size of 0 x 0.
		/// </summary>
		void PerformExport(Stream stream, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options) {
			DashboardViewModel.PerformExport(stream, itemName, format, exportMode, options, (int)ActualWidth, (int)ActualHeight);
		}
		void PerformExport(string filePath, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options) {
			DashboardViewModel.PerformExport(filePath, itemName, format, exportMode, options, (int)ActualWidth, (int)ActualHeight);
		}
		#endregion
		/// <summary>
		/// Always asks the main model, even while an item is maximized.
		/// </summary>
		public IPrintable GetPrintableComponent(string dashboardItemName) {
			return DashboardViewModel.GetPrintableComponent(dashboardItemName);
		}
		#region IInteractivity
		/// <summary>
		/// An unknown name throws from GetItemModel and does not return false.
		/// </summary>
		public bool CanClearMasterFilter(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem != null && viewModelItem.CanClearMasterFilter();
		}
		/// <summary>
		/// These checks read the item model directly and do not require loaded data.
		/// </summary>
		public bool CanPerformDrillDown(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.AllowDrillDown();
		}
		public bool CanPerformDrillUp(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.CanDrillUp();
		}
		public bool CanSetMasterFilter(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.AllowSetMasterFilter();
		}
		public bool CanSetMultiValueMasterFilter(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.AllowSetMultiValueMasterFilter();
		}
		/// <summary>
		/// Checks in order: the data is loaded (else InvalidOperationException), then the clear is
		/// allowed (else InvalidOperationException); an unknown name throws ArgumentException from
		/// the first check.
		/// </summary>
		public void ClearMasterFilter(string dashboardItemName) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (viewModelItem.CanClearMasterFilter()) {
				viewModelItem.ClearMasterFilter();
				return;
			}
			throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
		}
		/// <summary>
		/// Returns null, without throwing, when drill-down is not allowed; otherwise lists the
		/// points of the deepest dimension.
		/// </summary>
		public IList<AxisPointTuple> GetAvailableDrillDownValues(string dashboardItemName) {
			if (!CanPerformDrillDown(dashboardItemName))
				return null;
			return GetAvailableTuples(dashboardItemName);
		}
		public IList<AxisPointTuple> GetAvailableFilterValues(string dashboardItemName) {
			if (!CanSetMasterFilter(dashboardItemName))
				return null;
			return GetAvailableTuples(dashboardItemName);
		}
		/// <summary>
		/// Only range filter items have predefined periods; any other item throws
		/// InvalidOperationException.
		/// </summary>
		public IList<string> GetAvailablePredefinedRanges(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (viewModelItem is RangeItemViewModelXpf)
				return viewModelItem.DateTimePeriodNames;
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		/// <summary>
		/// Returns null for non-data items and for items with no dimensions.
		/// </summary>
		public AxisPointTuple GetCurrentDrillDownValues(string dashboardItemName) {
			DataDashboardItem dashboardItem = Dashboard.GetDashboardItem(dashboardItemName) as DataDashboardItem;
			if (dashboardItem == null)
				return null;
			string[] dimensionIds = dashboardItem.GetDimensionIds();
			int dimensionCount = dimensionIds.Length;
			if (dimensionCount > 0) {
				BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
				// Only the first axis and its deepest dimension are read. Their first point's parent
				// is the current drill-down level; a parent with a null UniqueValue, which is the
				// root, means no drill-down is active.
				string axisName = dashboardItem.GetAxisNames()[0];
				DataAxis axis = viewModelItem.MultiDimensionalData.GetAxis(axisName);
				DimensionDescriptor dimension = axis.Dimensions.Where(d => d.ID == dimensionIds[dimensionCount - 1]).First();
				var points = axis.GetPointsByDimension(dimension).ToList();
				// An axis with no points for that dimension also gives null.
				if (points.Count > 0) {
					AxisPoint parent = points.First().Parent;
					if (parent.UniqueValue == null)
						return null;
					return new AxisPointTuple(new List<AxisPoint>() { parent });
				}
				return null;
			}
			return null;
		}
		public IList<AxisPointTuple> GetCurrentFilterValues(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.GetCurrentMasterFilterValues();
		}
		public string GetCurrentPredefinedRange(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (viewModelItem is RangeItemViewModelXpf)
				return viewModelItem.DateTimePeriodSelectedItem as string;
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		/// <summary>
		/// The view model is cast to the range type, so any other item throws
		/// InvalidOperationException.
		/// </summary>
		public RangeFilterSelection GetCurrentRange(string dashboardItemName) {
			RangeItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName) as RangeItemViewModelXpf;
			if (viewModelItem != null)
				return viewModelItem.GetCurrentRange();
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		public DashboardDataSet GetCurrentSelection(string dashboardItemName) {
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			return viewModelItem.GetCurrentSelection();
		}
		public RangeFilterSelection GetEntireRange(string dashboardItemName) {
			RangeItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName) as RangeItemViewModelXpf;
			if (viewModelItem != null)
				return viewModelItem.GetEntireRange();
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		/// <summary>
		/// Only the first axis is used: the tuple's point on that axis supplies the UniqueValue to
		/// drill into; a non-data item throws before the tuple is read.
		/// </summary>
		public void PerformDrillDown(string dashboardItemName, AxisPointTuple tuple) {
			DataDashboardItem dashboardItem = Dashboard.GetDashboardItem(dashboardItemName) as DataDashboardItem;
			if (dashboardItem == null)
				throw new InvalidOperationException("Action is called for an unsupported dashboard item." +
					"Interactivity actions can be performed for data - aware dashboard items only.");
			PerformDrillDown(dashboardItemName, tuple.GetAxisPoint(dashboardItem.GetAxisNames()[0]).UniqueValue);
		}
		/// <summary>
		/// Only the row's first value is used; a null or empty row throws ArgumentException.
		/// </summary>
		public void PerformDrillDown(string dashboardItemName, DashboardDataRow row) {
			if (row != null && row.Length > 0)
				PerformDrillDown(dashboardItemName, row[0]);
			else throw new ArgumentException(DashboardMessageHelper.MessageEmptyDrillDownValue);
		}
		/// <summary>
		/// The single value is wrapped in a one-element array for the view model's DrillDown.
		/// </summary>
		public void PerformDrillDown(string dashboardItemName, object value) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (CanPerformDrillDown(dashboardItemName)) {
				viewModelItem.DrillDown(new object[] { value });
				return;
			}
			throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
		}
		public void PerformDrillUp(string dashboardItemName) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			if (CanPerformDrillUp(dashboardItemName)) {
				BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
				viewModelItem.DrillUp();
				return;
			}
			throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
		}
		/// <summary>
		/// A single tuple becomes a one-element list for the sequence overload.
		/// </summary>
		public void SetMasterFilter(string dashboardItemName, AxisPointTuple tuple) {
			SetMasterFilter(dashboardItemName, new List<AxisPointTuple> { tuple });
		}
		/// <summary>
		/// Unlike the other overloads, it returns silently for a non-data item. For each tuple, it
		/// walks up from the point on the first axis to the root, whose Value is null, then
		/// reverses the path: a May point under 2020 gives [2020, May]. With one dimension, only
		/// the point itself is kept.
		/// </summary>
		public void SetMasterFilter(string dashboardItemName, IEnumerable<AxisPointTuple> tuples) {
			DataDashboardItem dashboardItem = Dashboard.GetDashboardItem(dashboardItemName) as DataDashboardItem;
			if (dashboardItem == null)
				return;
			string[] dimensionIds = dashboardItem.GetDimensionIds();
			int dimensionCount = dimensionIds.Length;
			List<IList> values = new List<IList>();
			foreach (AxisPointTuple tuple in tuples) {
				List<object> value = new List<object>();
				for (AxisPoint point = tuple.GetAxisPoint(dashboardItem.GetAxisNames()[0]); point.Value != null; point = point.Parent) {
					value.Add(point.UniqueValue);
					if (dimensionCount == 1)
						break;
				}
				value.Reverse();
				values.Add(value);
			}
			// The cast sends the list of value paths to the object overload, which handles nested
			// sequences.
			SetMasterFilter(dashboardItemName, (object)values);
		}
		public void SetMasterFilter(string dashboardItemName, IEnumerable<DashboardDataRow> values) {
			// Each row becomes a list of its values, so the object overload sees a sequence of
			// value paths.
			SetMasterFilter(dashboardItemName, (object)values.Select(row => row.ToList()));
		}
		/// <summary>
		/// Nested sequences such as [[2020, May]] are value paths; one path needs
		/// AllowSetMasterFilter, several need multi-value permission. A flat sequence with several
		/// values, such as [A, B], is split into [[A], [B]] when the selection length is 1, which
		/// needs multi-value permission; otherwise, as with [2020, May] and a selection length of
		/// 2, it is one path. A scalar becomes [[value]]. Strings count as scalars, and an empty
		/// sequence becomes one empty path.
		/// </summary>
		public void SetMasterFilter(string dashboardItemName, object values) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			IEnumerable multiValue = values as IEnumerable;
			if (multiValue != null && values.GetType() != typeof(String)) {
				IEnumerable<object> valuesList = multiValue.Cast<object>();
				if (valuesList.Count() > 0) {
					object value = valuesList.ElementAt(0);
					IEnumerable multiItemValue = value as IEnumerable;
					if (multiItemValue != null && value.GetType() != typeof(String)) {
						if ((valuesList.Count() == 1 && viewModelItem.AllowSetMasterFilter())
							|| (valuesList.Count() > 1 && viewModelItem.AllowSetMultiValueMasterFilter())) {
							viewModelItem.SetUserMasterFilter(valuesList.Cast<IEnumerable<object>>());
							return;
						}
						throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
					}
				}
			}
			if (viewModelItem.AllowSetMasterFilter()) {
				if (multiValue != null && values.GetType() != typeof(String)) {
					IEnumerable<object> valuesList = multiValue.Cast<object>();
					if (valuesList.Count() > 1) {
						DataDashboardItem dashboardItem = Dashboard.GetDashboardItem(dashboardItemName) as DataDashboardItem;
						if (dashboardItem.GetSelectionLength() == 1) {
							if (CanSetMultiValueMasterFilter(dashboardItemName)) {
								List<IEnumerable<object>> dimensionValue = new List<IEnumerable<object>>();
								foreach (object value in multiValue) {
									dimensionValue.Add(new object[] { value });
								}
								viewModelItem.SetUserMasterFilter(dimensionValue);
								return;
							}
							throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
						}
						viewModelItem.SetUserMasterFilter(new IEnumerable<object>[] { valuesList });
						return;
					}
					viewModelItem.SetUserMasterFilter(new IEnumerable<object>[] { valuesList });
					return;
				}
				viewModelItem.SetUserMasterFilter(new object[][] { new object[] { values } });
				return;
			}
			throw new InvalidOperationException(MessageInteractivityOperationNotAvailable);
		}
		/// <summary>
		/// The selection's Minimum and Maximum are passed as a two-element list; a non-range item
		/// throws InvalidOperationException.
		/// </summary>
		public void SetRange(string dashboardItemName, RangeFilterSelection range) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			RangeItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName) as RangeItemViewModelXpf;
			if (viewModelItem != null) {
				viewModelItem.SetRange(new List<object> { range.Minimum, range.Maximum });
				return;
			}
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		/// <summary>
		/// The period name must be one of the item's predefined range names, else
		/// ArgumentException; a non-range item throws InvalidOperationException.
		/// </summary>
		public void SetRange(string dashboardItemName, string dateTimePeriodName) {
			if (GetItemData(dashboardItemName) == null)
				throw new InvalidOperationException(MessageInteractivityNotLoaded);
			BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
			if (viewModelItem is RangeItemViewModelXpf) {
				if (GetAvailablePredefinedRanges(dashboardItemName).Contains(dateTimePeriodName)) {
					viewModelItem.SelectDateTimePeriod(dateTimePeriodName);
					return;
				}
				throw new ArgumentException(DashboardMessageHelper.ErrorDateTimePeriodDoesNotExists);
			}
			throw new InvalidOperationException(MessageInteractivityRangeFilterRequired);
		}
		/// <summary>
		/// Builds one single-point tuple per point of the deepest dimension on the first axis; with
		/// dimensions [Year, Month], this gives one tuple per Month point. Non-data items and items
		/// without dimensions give null.
		/// </summary>
		IList<AxisPointTuple> GetAvailableTuples(string dashboardItemName) {
			DataDashboardItem dashboardItem = Dashboard.GetDashboardItem(dashboardItemName) as DataDashboardItem;
			if (dashboardItem == null)
				return null;
			string[] dimensionIds = dashboardItem.GetDimensionIds();
			int dimensionCount = dimensionIds.Length;
			if (dimensionCount > 0) {
				BaseDashboardItemViewModelXpf viewModelItem = GetItemModel(dashboardItemName);
				string axisName = dashboardItem.GetAxisNames()[0];
				DataAxis axis = viewModelItem.MultiDimensionalData.GetAxis(axisName);
				DimensionDescriptor dimension = axis.Dimensions.Where(d => d.ID == dimensionIds[dimensionCount - 1]).First();
				List<AxisPointTuple> columnHeaderTuples = new List<AxisPointTuple>();
				foreach (AxisPoint point in axis.GetPointsByDimension(dimension))
					columnHeaderTuples.Add(new AxisPointTuple(new List<AxisPoint>() { point }));
				return columnHeaderTuples;
			}
			return null;
		}
		#endregion
	}
}
