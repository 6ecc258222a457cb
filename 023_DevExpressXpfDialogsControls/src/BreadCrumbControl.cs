/*
 * A breadcrumb navigation control: it turns the current item into a chain of nodes and keeps the
 * crumbs, the text path and the navigation history in step with that item. The item can be set
 * directly or reached by setting CurrentPath, which the data controller built for the current
 * DataAdapter parses. Every change funnels into UpdateState, which runs under SourceLocker so that
 * the control writing back CurrentPath does not trigger a new parse. Separately, the text in the
 * path box is mapped to a parent item whose child paths are requested from the data controller.
 * The results arrive through its completion events, as do the children of expanded nodes.
 */
namespace DevExpress.Xpf.Dialogs.Controls {
	using System;
	using System.Collections.Generic;
	using System.Collections.ObjectModel;
	using System.Linq;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Input;
	using DevExpress.Mvvm;
	using DevExpress.Mvvm.Native;
	using DevExpress.Mvvm.UI.Native;
	using DevExpress.Xpf.Bars;
	using DevExpress.Xpf.Dialogs.Controls.Native;
	using DevExpress.Xpf.Dialogs.Helpers;

	/// <summary>
	/// Each part named here is fetched and cast to the listed type in OnApplyTemplate, so a
	/// template must use these names and types.
	/// </summary>
	[
	TemplatePart(Name = BreadCrumbControl.PART_GoBackwardButton, Type = typeof(BarButtonItem)),
	TemplatePart(Name = BreadCrumbControl.PART_GoForwardButton, Type = typeof(BarButtonItem)),
	TemplatePart(Name = BreadCrumbControl.PART_GoUpButton, Type = typeof(BarButtonItem)),
	TemplatePart(Name = BreadCrumbControl.PART_HistoryButton, Type = typeof(BarSubItem)),
	TemplatePart(Name = BreadCrumbControl.PART_BreadCrumbCrumbsBox, Type = typeof(BreadCrumbCrumbsBox))
	]
	public class BreadCrumbControl : Control {
		const string PART_GoBackwardButton = "PART_GoBackwardButton";
		const string PART_GoForwardButton = "PART_GoForwardButton";
		const string PART_GoUpButton = "PART_GoUpButton";
		const string PART_HistoryButton = "PART_HistoryButton";
		const string PART_BreadCrumbCrumbsBox = "PART_BreadCrumbCrumbsBox";
		/// <summary>
		/// Registers every dependency property with its change callback. Read-only properties get a
		/// key, and the private setters write through that key. BreadCrumb is an inherited attached
		/// property, so elements inside the control's tree can find the control. The default style
		/// is keyed on this type.
		/// </summary>
		static BreadCrumbControl() {
			DependencyPropertyRegistrator<BreadCrumbControl>.New()
				.Register(x => x.DataAdapter, out DataAdapterProperty, (IBreadCrumbDataAdapter)null, (o, e) => o.OnDataAdapterChanged((IBreadCrumbDataAdapter)e.OldValue))
				.Register(x => x.CurrentPath, out CurrentPathProperty, (string)null, (o, e) => o.OnCurrentPathChanged((string)e.OldValue))
				.Register(x => x.CurrentItem, out CurrentItemProperty, (object)null, (o, e) => o.OnCurrentItemChanged(e.OldValue))
				.Register(x => x.PathBoxText, out PathBoxTextProperty, (string)null, (o, e) => o.OnPathBoxTextChanged((string)e.OldValue))
				.RegisterReadOnly(x => x.CurrentNode, out CurrentNodePropertyKey, out CurrentNodeProperty, (BreadCrumbNode)null)
				.RegisterReadOnly(x => x.GoBackwardCommand, out GoBackwardCommandPropertyKey, out GoBackwardCommandProperty, (ICommand)null)
				.RegisterReadOnly(x => x.GoForwardCommand, out GoForwardCommandPropertyKey, out GoForwardCommandProperty, (ICommand)null)
				.RegisterReadOnly(x => x.GoUpCommand, out GoUpCommandPropertyKey, out GoUpCommandProperty, (ICommand)null)
				.RegisterReadOnly(x => x.GoToRecentLocationCommand, out GoToRecentLocationCommandPropertyKey, out GoToRecentLocationCommandProperty, (ICommand<BreadCrumbNode>)null)
				.RegisterReadOnly(x => x.NavigateToBreadCrumbCommand, out NavigateToBreadCrumbCommandPropertyKey, out NavigateToBreadCrumbCommandProperty, (ICommand<BreadCrumbNode>)null)
				.RegisterReadOnly(x => x.BreadCrumbs, out BreadCrumbsPropertyKey, out BreadCrumbsProperty, (ReadOnlyCollection<BreadCrumbNode>)null, (o, e) => o.OnBreadCrumbsChanged((ReadOnlyCollection<BreadCrumbNode>)e.OldValue))
				.RegisterReadOnly(x => x.History, out HistoryPropertyKey, out HistoryProperty, (ReadOnlyCollection<BreadCrumbHistoryItem>)null, (o, e) => o.OnHistoryChanged((ReadOnlyCollection<BreadCrumbHistoryItem>)e.OldValue))
				.RegisterReadOnly(x => x.TypedPaths, out TypedPathsPropertyKey, out TypedPathsProperty, (ICollection<string>)null)
				.RegisterReadOnly(x => x.PathBoxSource, out PathBoxSourcePropertyKey, out PathBoxSourceProperty, (IEnumerable<string>)null, (o, e) => o.OnPathBoxSourceChanged((IEnumerable<string>)e.OldValue))
				.RegisterAttached((DependencyObject x) => GetBreadCrumb(x), out BreadCrumbProperty, (BreadCrumbControl)null, FrameworkPropertyMetadataOptions.Inherits)
				.OverrideDefaultStyleKey();
		}
		#region Dependency Properties
		public IBreadCrumbDataAdapter DataAdapter {
			get { return (IBreadCrumbDataAdapter)GetValue(BreadCrumbControl.DataAdapterProperty); }
			set { SetValue(BreadCrumbControl.DataAdapterProperty, value); }
		}
		public string CurrentPath {
			get { return (string)GetValue(BreadCrumbControl.CurrentPathProperty); }
			set { SetValue(BreadCrumbControl.CurrentPathProperty, value); }
		}
		public object CurrentItem {
			get { return GetValue(BreadCrumbControl.CurrentItemProperty); }
			set { SetValue(BreadCrumbControl.CurrentItemProperty, value); }
		}
		/// <summary>
		/// Written through the read-only key; UpdateBreadCrumbsState sets it to the last node of
		/// the chain, or null on reset.
		/// </summary>
		public BreadCrumbNode CurrentNode {
			get { return (BreadCrumbNode)GetValue(BreadCrumbControl.CurrentNodeProperty); }
			set { SetValue(BreadCrumbControl.CurrentNodePropertyKey, value); }
		}
		public ICommand GoBackwardCommand {
			get { return (ICommand)GetValue(BreadCrumbControl.GoBackwardCommandProperty); }
			private set { SetValue(BreadCrumbControl.GoBackwardCommandPropertyKey, value); }
		}
		public ICommand GoForwardCommand {
			get { return (ICommand)GetValue(BreadCrumbControl.GoForwardCommandProperty); }
			private set { SetValue(BreadCrumbControl.GoForwardCommandPropertyKey, value); }
		}
		public ICommand GoUpCommand {
			get { return (ICommand)GetValue(BreadCrumbControl.GoUpCommandProperty); }
			private set { SetValue(BreadCrumbControl.GoUpCommandPropertyKey, value); }
		}
		public ICommand<BreadCrumbNode> GoToRecentLocationCommand {
			get { return (ICommand<BreadCrumbNode>)GetValue(BreadCrumbControl.GoToRecentLocationCommandProperty); }
			private set { SetValue(BreadCrumbControl.GoToRecentLocationCommandPropertyKey, value); }
		}
		public ICommand<BreadCrumbNode> NavigateToBreadCrumbCommand {
			get { return (ICommand<BreadCrumbNode>)GetValue(BreadCrumbControl.NavigateToBreadCrumbCommandProperty); }
			private set { SetValue(BreadCrumbControl.NavigateToBreadCrumbCommandPropertyKey, value); }
		}
		public ReadOnlyCollection<BreadCrumbNode> BreadCrumbs {
			get { return (ReadOnlyCollection<BreadCrumbNode>)GetValue(BreadCrumbControl.BreadCrumbsProperty); }
			private set { SetValue(BreadCrumbControl.BreadCrumbsPropertyKey, value); }
		}
		public ReadOnlyCollection<BreadCrumbHistoryItem> History {
			get { return (ReadOnlyCollection<BreadCrumbHistoryItem>)GetValue(BreadCrumbControl.HistoryProperty); }
			private set { SetValue(BreadCrumbControl.HistoryPropertyKey, value); }
		}
		public ICollection<string> TypedPaths {
			get { return (ICollection<string>)GetValue(BreadCrumbControl.TypedPathsProperty); }
			private set { SetValue(BreadCrumbControl.TypedPathsPropertyKey, value); }
		}
		public string PathBoxText {
			get { return (string)GetValue(BreadCrumbControl.PathBoxTextProperty); }
			set { SetValue(BreadCrumbControl.PathBoxTextProperty, value); }
		}
		public IEnumerable<string> PathBoxSource {
			get { return (IEnumerable<string>)GetValue(BreadCrumbControl.PathBoxSourceProperty); }
			private set { SetValue(BreadCrumbControl.PathBoxSourcePropertyKey, value); }
		}
		/// <summary>
		/// The constructor sets this on the control itself and the property inherits, so any
		/// descendant without its own value gets this control back.
		/// </summary>
		public static BreadCrumbControl GetBreadCrumb(DependencyObject d) {
			return (BreadCrumbControl)d.GetValue(BreadCrumbProperty);
		}
		public static void SetBreadCrumb(DependencyObject d, BreadCrumbControl value) {
			d.SetValue(BreadCrumbProperty, value);
		}
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.DataAdapter
		public static readonly DependencyProperty DataAdapterProperty;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.CurrentPath
		public static readonly DependencyProperty CurrentPathProperty;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.CurrentItem
		public static readonly DependencyProperty CurrentItemProperty;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.CurrentNode
		public static readonly DependencyProperty CurrentNodeProperty;
		static readonly DependencyPropertyKey CurrentNodePropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.GoBackwardCommand
		public static readonly DependencyProperty GoBackwardCommandProperty;
		static readonly DependencyPropertyKey GoBackwardCommandPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.GoForwardCommand
		public static readonly DependencyProperty GoForwardCommandProperty;
		static readonly DependencyPropertyKey GoForwardCommandPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.GoUpCommand
		public static readonly DependencyProperty GoUpCommandProperty;
		static readonly DependencyPropertyKey GoUpCommandPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.GoToRecentLocationCommand
		public static readonly DependencyProperty GoToRecentLocationCommandProperty;
		static readonly DependencyPropertyKey GoToRecentLocationCommandPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.NavigateToBreadCrumbCommand
		public static readonly DependencyProperty NavigateToBreadCrumbCommandProperty;
		static readonly DependencyPropertyKey NavigateToBreadCrumbCommandPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.BreadCrumbs
		public static readonly DependencyProperty BreadCrumbsProperty;
		static readonly DependencyPropertyKey BreadCrumbsPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.History
		public static readonly DependencyProperty HistoryProperty;
		static readonly DependencyPropertyKey HistoryPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.TypedPaths
		public static readonly DependencyProperty TypedPathsProperty;
		static readonly DependencyPropertyKey TypedPathsPropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.PathBoxSource
		public static readonly DependencyProperty PathBoxSourceProperty;
		static readonly DependencyPropertyKey PathBoxSourcePropertyKey;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.PathBoxText
		public static readonly DependencyProperty PathBoxTextProperty;
		#endregion
		#region DevExpress.Xpf.Dialogs.Controls.BreadCrumbControl.BreadCrumb
		public static readonly DependencyProperty BreadCrumbProperty;
		#endregion
		#endregion
		#region PublicEvents
		public event EventHandler<BreadCrumbCurrentItemChangedEventArgs> CurrentItemChanged;
		/// <summary>
		/// Do invokes the handler only when one is attached, so raising with no subscribers is a
		/// no-op; the other Raise methods below follow the same pattern.
		/// </summary>
		void RaiseCurrentItemChanged(BreadCrumbCurrentItemChangedEventArgs args) {
			this.CurrentItemChanged.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbBreadCrumbsChangedEventArgs> BreadCrumbsChanged;
		void RaiseBreadCrumbsChanged(BreadCrumbBreadCrumbsChangedEventArgs args) {
			this.BreadCrumbsChanged.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbWrongPathEventArgs> WrongPathTyped;
		void RaiseWrongPathTyped(BreadCrumbWrongPathEventArgs args) {
			this.WrongPathTyped.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbNodeExpandedEventArgs> NodeExpanded;
		void RaiseNodeExpanded(BreadCrumbNodeExpandedEventArgs args) {
			this.NodeExpanded.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbNodeCollapsedEventArgs> NodeCollapsed;
		void RaiseNodeCollapsed(BreadCrumbNodeCollapsedEventArgs args) {
			this.NodeCollapsed.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbHistoryChangedEventArgs> HistoryChanged;
		void RaiseHistoryChanged(BreadCrumbHistoryChangedEventArgs args) {
			this.HistoryChanged.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbPathBoxSourceItemChangedEventArgs> PathBoxSourceItemChanged;
		void RaisePathBoxSourceItemChanged(BreadCrumbPathBoxSourceItemChangedEventArgs args) {
			this.PathBoxSourceItemChanged.Do(x => x(this, args));
		}
		public event EventHandler<BreadCrumbPathBoxSourceChangedEventArgs> PathBoxSourceChanged;
		void RaisePathBoxSourceChanged(BreadCrumbPathBoxSourceChangedEventArgs args) {
			this.PathBoxSourceChanged.Do(x => x(this, args));
		}
		#endregion
		protected BarButtonItem GoBackwardButton { get; private set; }
		protected BarButtonItem GoForwardButton { get; private set; }
		protected BarButtonItem GoUpButton { get; private set; }
		protected BarSubItem HistoryButton { get; private set; }
		/// <summary>
		/// True when there is nothing to show or nothing to resolve it with; the update steps then
		/// clear their state instead of building it.
		/// </summary>
		bool ResetOnUpdate { get { return CurrentItem == null || DataAdapter == null; } }
		protected BreadCrumbCrumbsBox BreadCrumbCrumbsBox { get; private set; }
		protected BreadCrumbNavigationController NavigationController { get; private set; }
		DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController dataController;
		/// <summary>
		/// Swapping controllers moves the query-completed subscriptions from the old instance to
		/// the new one; assigning the same instance does nothing.
		/// </summary>
		protected internal DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController DataController {
			get { return dataController; }
			private set {
				if(object.ReferenceEquals(value, dataController))
					return;
				DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController oldValue = dataController;
				dataController = value;
				OnDataControllerChanged(oldValue);
			}
		}
		object pathBoxSourceItem;
		/// <summary>
		/// Compared with Equals, so assigning an equal item does not cancel or restart the
		/// child-path query.
		/// </summary>
		public object PathBoxSourceItem {
			get { return pathBoxSourceItem; }
			set {
				if(object.Equals(pathBoxSourceItem, value))
					return;
				object oldValue = pathBoxSourceItem;
				pathBoxSourceItem = value;
				OnPathBoxSourceItemChanged(oldValue);
			}
		}
		/// <summary>
		/// Guards the update cycle: DoLockedActionIfNotLocked runs an action while holding the
		/// lock, and DoIfNotLocked skips its action when the lock is held. This is how path and
		/// item changes made by the control itself avoid re-entering the user-facing handling.
		/// </summary>
		DialogLocker SourceLocker { get; set; }
		/// <summary>
		/// Order matters: the locker must exist before any property callback can run, and the
		/// navigation controller must exist before CreateCommands binds its methods. Assigning
		/// DataController here also subscribes to its events. TypedPaths is a HashSet, so a path
		/// typed twice is stored once.
		/// </summary>
		public BreadCrumbControl() {
			SetBreadCrumb(this, this);
			SourceLocker = new DialogLocker();
			NavigationController = CreateNavigationController();
			DataController = this.CreateDataController();
			CreateCommands();
			TypedPaths = new HashSet<string>();
		}
		#region CreateControllers
		protected virtual BreadCrumbNavigationController CreateNavigationController() {
			return new BreadCrumbNavigationController(this);
		}
		/// <summary>
		/// Called again on every DataAdapter change, so an override must return a fresh controller
		/// for the current adapter.
		/// </summary>
		protected virtual DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController CreateDataController() {
			return new DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController(this);
		}
		#endregion
		#region CreateCommands
		void CreateCommands() {
			CreateNavigationCommands();
		}
		void CreateNavigationCommands() {
			GoBackwardCommand = CreateBackwardCommand();
			GoForwardCommand = CreateForwardCommand();
			GoUpCommand = CreateGoUpCommand();
			GoToRecentLocationCommand = CreateGoToRecentLocationCommand();
			NavigateToBreadCrumbCommand = CreateNavigateToBreadCrumbCommand();
		}
		/// <summary>
		/// Each navigation command takes both its action and its can-execute check from the
		/// navigation controller.
		/// </summary>
		protected virtual ICommand CreateBackwardCommand() {
			return new DelegateCommand(NavigationController.GoBackward, NavigationController.CanGoBackward);
		}
		protected virtual ICommand CreateForwardCommand() {
			return new DelegateCommand(NavigationController.GoForward, NavigationController.CanGoForward);
		}
		protected virtual ICommand CreateGoUpCommand() {
			return new DelegateCommand(NavigationController.GoUp, NavigationController.CanGoUp);
		}
		protected virtual ICommand<BreadCrumbNode> CreateGoToRecentLocationCommand() {
			return new DelegateCommand<BreadCrumbNode>(NavigationController.GoToRecentLocation, NavigationController.CanGoToRecentLocation);
		}
		/// <summary>
		/// No can-execute delegate is given, so this command is always enabled.
		/// </summary>
		protected virtual ICommand<BreadCrumbNode> CreateNavigateToBreadCrumbCommand() {
			return new DelegateCommand<BreadCrumbNode>(NavigationController.Navigate);
		}
		#endregion
		#region DataController
		/// <summary>
		/// The old controller is unsubscribed first, so results it still reports no longer reach
		/// this control.
		/// </summary>
		void OnDataControllerChanged(DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController oldValue) {
			UnsubscribeDataControllerEvents(oldValue);
			SubscribeDataControllerEvents(DataController);
		}
		void SubscribeDataControllerEvents(DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController dataController) {
			dataController.Do(x => {
				x.ChildrenQueryCompleted += OnChildrenQueryCompleted;
				x.PathsQueryCompleted += OnChildrenPathsQueryCompleted;
			});
		}
		void UnsubscribeDataControllerEvents(DevExpress.Xpf.Dialogs.Controls.Native.BreadCrumbDataController dataController) {
			dataController.Do(x => {
				x.ChildrenQueryCompleted -= OnChildrenQueryCompleted;
				x.PathsQueryCompleted -= OnChildrenPathsQueryCompleted;
			});
		}
		/// <summary>
		/// The children are attached to the parent node before NodeExpanded is raised, so the event
		/// marks the arrival of the children, not the user's click.
		/// </summary>
		void OnChildrenQueryCompleted(object sender, BreadCrumbChildrenQueryCompletedEventArgs e) {
			e.ParentNode.SetChildrenSource(e.Children);
			RaiseNodeExpanded(new BreadCrumbNodeExpandedEventArgs(e.ParentNode));
		}
		/// <summary>
		/// Replaces PathBoxSource with the returned paths and reports both the child items and
		/// those paths.
		/// </summary>
		void OnChildrenPathsQueryCompleted(object sender, BreadCrumbChildrenPathsQueryCompletedEventArgs e) {
			PathBoxSource = e.Paths;
			RaisePathBoxSourceChanged(new BreadCrumbPathBoxSourceChangedEventArgs(e.Children, PathBoxSource));
		}
		#endregion
		#region DataSetters
		/// <summary>
		/// Each text edit resolves to a parent item. The suggestion list is only re-queried when
		/// that item differs from the previous one, so typing within the same folder reuses the
		/// current query.
		/// </summary>
		void OnPathBoxTextChanged(string oldValue) {
			PathBoxSourceItem = DataController.GetParentByPath(PathBoxText);
		}
		/// <summary>
		/// The query for the old item is cancelled first and PathBoxSource is cleared. This stops a
		/// late result for the old item from being shown as suggestions for the new one.
		/// </summary>
		void OnPathBoxSourceItemChanged(object oldValue) {
			DataController.CancelChildrenQuery(oldValue);
			PathBoxSource = null;
			DataController.QueryChildrenPaths(PathBoxSourceItem);
			RaisePathBoxSourceItemChanged(new BreadCrumbPathBoxSourceItemChangedEventArgs(oldValue, PathBoxSourceItem));
		}
		void OnPathBoxSourceChanged(IEnumerable<string> oldValue) { }
		/// <summary>
		/// Runs only for paths set from outside the update cycle. If parsing yields null,
		/// WrongPathTyped is raised and the old path is restored under the lock, so the restore
		/// does not parse again. Otherwise SetCurrentItem triggers UpdateState, which rewrites
		/// CurrentPath from GetPath. The value then added to TypedPaths is that rewritten path,
		/// which need not match the typed text.
		/// </summary>
		void OnCurrentPathChanged(string oldValue) {
			SourceLocker.DoIfNotLocked(() => {
				object item = DataController.ParsePath(CurrentPath);
				if(item == null) {
					RaiseWrongPathTyped(new BreadCrumbWrongPathEventArgs(CurrentPath));
					SourceLocker.DoLockedActionIfNotLocked(() => SetCurrentPath(oldValue));
					return;
				}
				SetCurrentItem(item);
				TypedPaths.Add(CurrentPath);
			});
		}
		/// <summary>
		/// A new adapter always gets a new data controller before the state is rebuilt. If the
		/// adapter is null, ResetOnUpdate clears the crumbs, the path and the history.
		/// </summary>
		void OnDataAdapterChanged(IBreadCrumbDataAdapter oldValue) {
			UpdateDataController();
			UpdateState();
		}
		/// <summary>
		/// The state is rebuilt before CurrentItemChanged is raised, so handlers already see the
		/// new crumbs, path and history. The event is skipped if the lock is held at that moment.
		/// </summary>
		void OnCurrentItemChanged(object oldValue) {
			UpdateState();
			SourceLocker.DoIfNotLocked(() => {
				RaiseCurrentItemChanged(new BreadCrumbCurrentItemChangedEventArgs(oldValue, CurrentItem));
			});
		}
		void UpdateDataController() {
			DataController = CreateDataController();
		}
		/// <summary>
		/// The crumbs must be built first, because UpdateNavigationState navigates to the
		/// CurrentNode they produce. Holding the lock keeps the CurrentPath write in
		/// UpdateCurrentPath from being parsed as a typed path.
		/// </summary>
		void UpdateState() {
			SourceLocker.DoLockedActionIfNotLocked(() => {
				UpdateBreadCrumbsState();
				UpdateCurrentPath();
				UpdateNavigationState();
			});
		}
		/// <summary>
		/// Walks up from the current item until GetParent returns null, so the parent chain must
		/// end. Example: item C with parent B, whose parent A has none, collects [C, B, A],
		/// reversed to [A, B, C]. Each node then gets the previous one as its parent, and
		/// CurrentNode ends as C's node.
		/// </summary>
		void UpdateBreadCrumbsState() {
			if(ResetOnUpdate) {
				BreadCrumbs = null;
				CurrentNode = null;
				return;
			}
			List<object> nodes = new List<object>();
			for(object data = CurrentItem; data != null; data = DataController.GetParent(data))
				nodes.Add(data);
			nodes.Reverse();
			List<BreadCrumbNode> breadCrumbs = new List<BreadCrumbNode>();
			BreadCrumbNode currentNode = null;
			foreach(object data in nodes) {
				currentNode = new BreadCrumbNode(this, currentNode, data);
				breadCrumbs.Add(currentNode);
			}
			// A new collection instance is assigned on every update, so the property change
			// callback and BreadCrumbsChanged fire even when the chain is the same.
			BreadCrumbs = new ReadOnlyCollection<BreadCrumbNode>(breadCrumbs);
			CurrentNode = currentNode;
		}
		/// <summary>
		/// The navigation controller records CurrentNode, or is reset when there is nothing
		/// current. History is then reassigned as a new collection, so HistoryChanged fires after
		/// every state update.
		/// </summary>
		void UpdateNavigationState() {
			if(ResetOnUpdate)
				NavigationController.Reset();
			else
				NavigationController.Navigate(CurrentNode);
			History = new ReadOnlyCollection<BreadCrumbHistoryItem>(NavigationController.NavigationHistory.History);
		}
		/// <summary>
		/// The path is null when there is no item or no adapter. Otherwise it is whatever the data
		/// controller's GetPath returns for the current item.
		/// </summary>
		void UpdateCurrentPath() {
			if(ResetOnUpdate) {
				SetCurrentPath(null);
				return;
			}
			SetCurrentPath(DataController.GetPath(CurrentItem));
		}
		void OnBreadCrumbsChanged(ReadOnlyCollection<BreadCrumbNode> oldValue) {
			RaiseBreadCrumbsChanged(new BreadCrumbBreadCrumbsChangedEventArgs(oldValue, BreadCrumbs));
		}
		void OnHistoryChanged(ReadOnlyCollection<BreadCrumbHistoryItem> oldValue) {
			RaiseHistoryChanged(new BreadCrumbHistoryChangedEventArgs(oldValue, History));
		}
		#endregion
		/// <summary>
		/// The direct casts throw if a part has a different type; a part missing from the template
		/// leaves the matching property null.
		/// </summary>
		public override void OnApplyTemplate() {
			base.OnApplyTemplate();
			GoBackwardButton = (BarButtonItem)GetTemplateChild(PART_GoBackwardButton);
			GoForwardButton = (BarButtonItem)GetTemplateChild(PART_GoForwardButton);
			GoUpButton = (BarButtonItem)GetTemplateChild(PART_GoUpButton);
			HistoryButton = (BarSubItem)GetTemplateChild(PART_HistoryButton);
			BreadCrumbCrumbsBox = (BreadCrumbCrumbsBox)GetTemplateChild(PART_BreadCrumbCrumbsBox);
		}
		#region	SetValueMethods
		/// <summary>
		/// SetCurrentValue changes the effective value without replacing a binding on CurrentPath,
		/// so a two-way binding keeps working after the control rewrites the path.
		/// </summary>
		void SetCurrentPath(string value) {
			this.SetCurrentValue(CurrentPathProperty, value);
		}
		/// <summary>
		/// Also used by other types in the assembly to navigate. Like SetCurrentPath, it keeps any
		/// binding on CurrentItem in place.
		/// </summary>
		internal void SetCurrentItem(object value) {
			this.SetCurrentValue(CurrentItemProperty, value);
		}
		#endregion
		/// <summary>
		/// Expanding only starts the children query. The children are set on the node, and
		/// NodeExpanded is raised, when OnChildrenQueryCompleted receives the result.
		/// </summary>
		internal void NotifyNodeExpanded(BreadCrumbNode node) {
			DataController.QueryChildren(node);
		}
		/// <summary>
		/// The pending query is cancelled before the children are cleared. Otherwise a result
		/// arriving after the collapse could refill the node.
		/// </summary>
		internal void NotifyNodeCollapsed(BreadCrumbNode node) {
			DataController.CancelChildrenQuery(node.Data);
			RaiseNodeCollapsed(new BreadCrumbNodeCollapsedEventArgs(node));
			node.ClearChildrenSource();
		}
	}
}
