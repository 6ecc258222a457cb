/*
 * Attached to a DockLayoutManager, this behavior rebuilds the manager's LayoutRoot from a
 * dashboard view model and supplies per-item-type styles. A non-null DashboardViewModel, attaching
 * to a manager, or a change to any style or selector property all lead to the same step: the view
 * model's Invalidate is called with Update as its callback. Update builds a fresh
 * DashboardLayoutGroup through the view model's Layout.CreateLayout, passing the behavior itself,
 * and installs it as the root between BeginUpdate and EndUpdate. Setting the view model to null
 * clears the root instead. SelectStyle picks a style for an item by its item type and merges an
 * item-specific style with a dashboard-wide base style.
 */
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Docking;
using System;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// Its state is only dependency properties: the view model, plus a Style and a StyleSelector
	/// for each item kind. There is also a base pair (DashboardItemStyle and
	/// DashboardItemStyleSelector) that is merged under most item kinds.
	/// </summary>
	public class DockLayoutManagerDashboardBehavior : Behavior<DockLayoutManager> {
		/// <summary>
		/// Each item kind has a Style field and a StyleSelector field. All of them are assigned
		/// through the out parameters of the registrator in the static constructor, which is the
		/// only place a static readonly field may be set.
		/// </summary>
		public static readonly DependencyProperty BoundImageItemStyleProperty;
		public static readonly DependencyProperty BoundImageItemStyleSelectorProperty;
		public static readonly DependencyProperty CardItemStyleProperty;
		public static readonly DependencyProperty CardItemStyleSelectorProperty;
		public static readonly DependencyProperty ChartItemStyleProperty;
		public static readonly DependencyProperty ChartItemStyleSelectorProperty;
		public static readonly DependencyProperty ComboBoxItemStyleProperty;
		public static readonly DependencyProperty ComboBoxItemStyleSelectorProperty;
		public static readonly DependencyProperty GaugeItemStyleProperty;
		public static readonly DependencyProperty GaugeItemStyleSelectorProperty;
		public static readonly DependencyProperty GridItemStyleProperty;
		public static readonly DependencyProperty GridItemStyleSelectorProperty;
		public static readonly DependencyProperty PivotItemStyleProperty;
		public static readonly DependencyProperty PivotItemStyleSelectorProperty;
		public static readonly DependencyProperty MapItemStyleProperty;
		public static readonly DependencyProperty MapItemStyleSelectorProperty;
		public static readonly DependencyProperty ImageItemStyleProperty;
		public static readonly DependencyProperty ImageItemStyleSelectorProperty;
		public static readonly DependencyProperty ListBoxItemStyleProperty;
		public static readonly DependencyProperty ListBoxItemStyleSelectorProperty;
		public static readonly DependencyProperty RangeItemStyleProperty;
		public static readonly DependencyProperty RangeItemStyleSelectorProperty;
		public static readonly DependencyProperty TreemapItemStyleProperty;
		public static readonly DependencyProperty TreemapItemStyleSelectorProperty;
		public static readonly DependencyProperty TextBoxItemStyleProperty;
		public static readonly DependencyProperty TextBoxItemStyleSelectorProperty;
		public static readonly DependencyProperty TreeViewItemStyleProperty;
		public static readonly DependencyProperty TreeViewItemStyleSelectorProperty;
		public static readonly DependencyProperty PieItemStyleProperty;
		public static readonly DependencyProperty PieItemStyleSelectorProperty;
		public static readonly DependencyProperty ItemGroupStyleProperty;
		public static readonly DependencyProperty ItemGroupStyleSelectorProperty;
		public static readonly DependencyProperty DashboardItemStyleProperty;
		public static readonly DependencyProperty DashboardItemStyleSelectorProperty;
		[IgnoreDependencyPropertiesConsistencyCheckerAttribute]
		static readonly DependencyProperty DashboardViewModelProperty;
		static DockLayoutManagerDashboardBehavior() {
			// Every property is registered with a null default. The view model gets a typed
			// old/new callback. All style and selector properties share one handler, so a change
			// to any of them invalidates the whole layout.
			var registrator = DependencyPropertyRegistrator<DockLayoutManagerDashboardBehavior>.New()
				.Register(x => x.DashboardViewModel, out DashboardViewModelProperty, (IBaseDashboardViewModel)null, (d, oldValue, newValue) => d.OnDashboardViewModelChanged(oldValue, newValue))
				.Register(x => x.GridItemStyle, out GridItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.GridItemStyleSelector, out GridItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.PivotItemStyle, out PivotItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.PivotItemStyleSelector, out PivotItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.MapItemStyle, out MapItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.MapItemStyleSelector, out MapItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ChartItemStyle, out ChartItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ChartItemStyleSelector, out ChartItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ImageItemStyle, out ImageItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ImageItemStyleSelector, out ImageItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ComboBoxItemStyle, out ComboBoxItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ComboBoxItemStyleSelector, out ComboBoxItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ListBoxItemStyle, out ListBoxItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ListBoxItemStyleSelector, out ListBoxItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TreeViewItemStyle, out TreeViewItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TreeViewItemStyleSelector, out TreeViewItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.CardItemStyle, out CardItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.CardItemStyleSelector, out CardItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TextBoxItemStyle, out TextBoxItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TextBoxItemStyleSelector, out TextBoxItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.RangeItemStyle, out RangeItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.RangeItemStyleSelector, out RangeItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.BoundImageItemStyle, out BoundImageItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.BoundImageItemStyleSelector, out BoundImageItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TreemapItemStyle, out TreemapItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.TreemapItemStyleSelector, out TreemapItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.GaugeItemStyle, out GaugeItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.GaugeItemStyleSelector, out GaugeItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.PieItemStyle, out PieItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.PieItemStyleSelector, out PieItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ItemGroupStyle, out ItemGroupStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.ItemGroupStyleSelector, out ItemGroupStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.DashboardItemStyle, out DashboardItemStyleProperty, (Style)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e))
				.Register(x => x.DashboardItemStyleSelector, out DashboardItemStyleSelectorProperty, (StyleSelector)null, (d, e) => d.OnStyleOrStyleSelectorChanged(e));
		}
		/// <summary>
		/// These wrappers only read and write their dependency properties. WPF runs the registered
		/// change callback only when the stored value actually changes, so assigning the same Style
		/// twice triggers no rebuild.
		/// </summary>
		public Style BoundImageItemStyle {
			get { return (Style)GetValue(BoundImageItemStyleProperty); }
			set { SetValue(BoundImageItemStyleProperty, value); }
		}
		public StyleSelector BoundImageItemStyleSelector {
			get { return (StyleSelector)GetValue(BoundImageItemStyleSelectorProperty); }
			set { SetValue(BoundImageItemStyleSelectorProperty, value); }
		}
		public Style CardItemStyle {
			get { return (Style)GetValue(CardItemStyleProperty); }
			set { SetValue(CardItemStyleProperty, value); }
		}
		public StyleSelector CardItemStyleSelector {
			get { return (StyleSelector)GetValue(CardItemStyleSelectorProperty); }
			set { SetValue(CardItemStyleSelectorProperty, value); }
		}
		public Style ChartItemStyle {
			get { return (Style)GetValue(ChartItemStyleProperty); }
			set { SetValue(ChartItemStyleProperty, value); }
		}
		public StyleSelector ChartItemStyleSelector {
			get { return (StyleSelector)GetValue(ChartItemStyleSelectorProperty); }
			set { SetValue(ChartItemStyleSelectorProperty, value); }
		}
		public Style ComboBoxItemStyle {
			get { return (Style)GetValue(ComboBoxItemStyleProperty); }
			set { SetValue(ComboBoxItemStyleProperty, value); }
		}
		public StyleSelector ComboBoxItemStyleSelector {
			get { return (StyleSelector)GetValue(ComboBoxItemStyleSelectorProperty); }
			set { SetValue(ComboBoxItemStyleSelectorProperty, value); }
		}
		public Style GaugeItemStyle {
			get { return (Style)GetValue(GaugeItemStyleProperty); }
			set { SetValue(GaugeItemStyleProperty, value); }
		}
		public StyleSelector GaugeItemStyleSelector {
			get { return (StyleSelector)GetValue(GaugeItemStyleSelectorProperty); }
			set { SetValue(GaugeItemStyleSelectorProperty, value); }
		}
		public Style GridItemStyle {
			get { return (Style)GetValue(GridItemStyleProperty); }
			set { SetValue(GridItemStyleProperty, value); }
		}
		public StyleSelector GridItemStyleSelector {
			get { return (StyleSelector)GetValue(GridItemStyleSelectorProperty); }
			set { SetValue(GridItemStyleSelectorProperty, value); }
		}
		public Style ImageItemStyle {
			get { return (Style)GetValue(ImageItemStyleProperty); }
			set { SetValue(ImageItemStyleProperty, value); }
		}
		public StyleSelector ImageItemStyleSelector {
			get { return (StyleSelector)GetValue(ImageItemStyleSelectorProperty); }
			set { SetValue(ImageItemStyleSelectorProperty, value); }
		}
		public Style ListBoxItemStyle {
			get { return (Style)GetValue(ListBoxItemStyleProperty); }
			set { SetValue(ListBoxItemStyleProperty, value); }
		}
		public StyleSelector ListBoxItemStyleSelector {
			get { return (StyleSelector)GetValue(ListBoxItemStyleSelectorProperty); }
			set { SetValue(ListBoxItemStyleSelectorProperty, value); }
		}
		public Style RangeItemStyle {
			get { return (Style)GetValue(RangeItemStyleProperty); }
			set { SetValue(RangeItemStyleProperty, value); }
		}
		public StyleSelector RangeItemStyleSelector {
			get { return (StyleSelector)GetValue(RangeItemStyleSelectorProperty); }
			set { SetValue(RangeItemStyleSelectorProperty, value); }
		}
		public Style TextBoxItemStyle {
			get { return (Style)GetValue(TextBoxItemStyleProperty); }
			set { SetValue(TextBoxItemStyleProperty, value); }
		}
		public StyleSelector TextBoxItemStyleSelector {
			get { return (StyleSelector)GetValue(TextBoxItemStyleSelectorProperty); }
			set { SetValue(TextBoxItemStyleSelectorProperty, value); }
		}
		public Style TreeViewItemStyle {
			get { return (Style)GetValue(TreeViewItemStyleProperty); }
			set { SetValue(TreeViewItemStyleProperty, value); }
		}
		public StyleSelector TreeViewItemStyleSelector {
			get { return (StyleSelector)GetValue(TreeViewItemStyleSelectorProperty); }
			set { SetValue(TreeViewItemStyleSelectorProperty, value); }
		}
		public Style TreemapItemStyle {
			get { return (Style)GetValue(TreemapItemStyleProperty); }
			set { SetValue(TreemapItemStyleProperty, value); }
		}
		public StyleSelector TreemapItemStyleSelector {
			get { return (StyleSelector)GetValue(TreemapItemStyleSelectorProperty); }
			set { SetValue(TreemapItemStyleSelectorProperty, value); }
		}
		public Style PivotItemStyle {
			get { return (Style)GetValue(PivotItemStyleProperty); }
			set { SetValue(PivotItemStyleProperty, value); }
		}
		public StyleSelector PivotItemStyleSelector {
			get { return (StyleSelector)GetValue(PivotItemStyleSelectorProperty); }
			set { SetValue(PivotItemStyleSelectorProperty, value); }
		}
		public Style MapItemStyle {
			get { return (Style)GetValue(MapItemStyleProperty); }
			set { SetValue(MapItemStyleProperty, value); }
		}
		public StyleSelector MapItemStyleSelector {
			get { return (StyleSelector)GetValue(MapItemStyleSelectorProperty); }
			set { SetValue(MapItemStyleSelectorProperty, value); }
		}
		public Style PieItemStyle {
			get { return (Style)GetValue(PieItemStyleProperty); }
			set { SetValue(PieItemStyleProperty, value); }
		}
		public StyleSelector PieItemStyleSelector {
			get { return (StyleSelector)GetValue(PieItemStyleSelectorProperty); }
			set { SetValue(PieItemStyleSelectorProperty, value); }
		}
		public Style ItemGroupStyle {
			get { return (Style)GetValue(ItemGroupStyleProperty); }
			set { SetValue(ItemGroupStyleProperty, value); }
		}
		public StyleSelector ItemGroupStyleSelector {
			get { return (StyleSelector)GetValue(ItemGroupStyleSelectorProperty); }
			set { SetValue(ItemGroupStyleSelectorProperty, value); }
		}
		public Style DashboardItemStyle {
			get { return (Style)GetValue(DashboardItemStyleProperty); }
			set { SetValue(DashboardItemStyleProperty, value); }
		}
		public StyleSelector DashboardItemStyleSelector {
			get { return (StyleSelector)GetValue(DashboardItemStyleSelectorProperty); }
			set { SetValue(DashboardItemStyleSelectorProperty, value); }
		}
		/// <summary>
		/// The public wrapper is the normal way to set the view model. Its change callback decides
		/// between clearing the layout and rebuilding it.
		/// </summary>
		public IBaseDashboardViewModel DashboardViewModel {
			get { return (IBaseDashboardViewModel)GetValue(DashboardViewModelProperty); }
			set { SetValue(DashboardViewModelProperty, value); }
		}
		/// <summary>
		/// With a null view model the layout root is emptied right away and the old model is not
		/// asked to do anything. Any non-null model, including a replacement for an earlier one,
		/// goes through invalidation.
		/// </summary>
		protected virtual void OnDashboardViewModelChanged(IBaseDashboardViewModel oldValue, IBaseDashboardViewModel newValue) {
			if(newValue == null) {
				Clear();
				return;
			}
			InvalidateViewModel();
		}
		protected virtual void InvalidateViewModel() {
			// The lambda runs only when DashboardViewModel is non-null. Update is handed to
			// Invalidate as a callback, so the view model decides when the rebuild actually
			// happens.
			MayBe.Do(DashboardViewModel, x => x.Invalidate(() => Update()));
		}
		/// <summary>
		/// Nothing is restyled in place. A style or selector change takes the same invalidation
		/// path as a new view model, so the layout is rebuilt by Update.
		/// </summary>
		protected virtual void OnStyleOrStyleSelectorChanged(DependencyPropertyChangedEventArgs e) {
			InvalidateViewModel();
		}
		/// <summary>
		/// The result is null for any item that is not an IDashboardItemViewModelXpf, and for item
		/// types without a case here. This holds even when DashboardItemStyle is set, because the
		/// base style is only consulted inside GetItemStyle.
		/// </summary>
		protected internal Style SelectStyle(object item, DependencyObject container) {
			IDashboardItemViewModelXpf viewModel = item as IDashboardItemViewModelXpf;
			if(viewModel == null) return null;
			switch(viewModel.ItemType) {
				case DashboardItemType.BoundImage:
					return GetItemStyle(BoundImageItemStyleSelector, BoundImageItemStyle, item, container);
				case DashboardItemType.Combobox:
					return GetItemStyle(ComboBoxItemStyleSelector, ComboBoxItemStyle, item, container);
				case DashboardItemType.ListBox:
					return GetItemStyle(ListBoxItemStyleSelector, ListBoxItemStyle, item, container);
				case DashboardItemType.Grid:
					return GetItemStyle(GridItemStyleSelector, GridItemStyle, item, container);
				case DashboardItemType.Chart:
				// ScatterChart items have no properties of their own and share the Chart style and
				// selector.
				case DashboardItemType.ScatterChart:
					return GetItemStyle(ChartItemStyleSelector, ChartItemStyle, item, container);
				case DashboardItemType.Image:
					return GetItemStyle(ImageItemStyleSelector, ImageItemStyle, item, container);
				case DashboardItemType.TreeView:
					return GetItemStyle(TreeViewItemStyleSelector, TreeViewItemStyle, item, container);
				case DashboardItemType.Card:
					return GetItemStyle(CardItemStyleSelector, CardItemStyle, item, container);
				case DashboardItemType.Text:
					return GetItemStyle(TextBoxItemStyleSelector, TextBoxItemStyle, item, container);
				case DashboardItemType.RangeFilter:
					return GetItemStyle(RangeItemStyleSelector, RangeItemStyle, item, container);
				case DashboardItemType.Gauge:
					return GetItemStyle(GaugeItemStyleSelector, GaugeItemStyle, item, container);
				case DashboardItemType.Treemap:
					return GetItemStyle(TreemapItemStyleSelector, TreemapItemStyle, item, container);
				case DashboardItemType.Pivot:
					return GetItemStyle(PivotItemStyleSelector, PivotItemStyle, item, container);
				case DashboardItemType.Map:
					return GetItemStyle(MapItemStyleSelector, MapItemStyle, item, container);
				case DashboardItemType.Pie:
					return GetItemStyle(PieItemStyleSelector, PieItemStyle, item, container);
				case DashboardItemType.Group:
					// Groups skip GetItemStyle, so DashboardItemStyle is never merged into them. A
					// non-null ItemGroupStyleSelector wins outright, and its result is used even
					// when it is null. ItemGroupStyle is used only when that selector is null.
					return MayBe
						.Return(ItemGroupStyleSelector, x => x.SelectStyle(item, container), () => ItemGroupStyle);
				default:
					return null;
			}
		}
		/// <summary>
		/// At both levels a non-null selector takes precedence over the plain style. If the
		/// selector is set but returns null for this item, that level yields null and does not fall
		/// back to its Style. For example, if GridItemStyleSelector is set and returns null,
		/// GridItemStyle is ignored.
		/// </summary>
		Style GetItemStyle(StyleSelector styleSelector, Style itemStyle, object item, DependencyObject container) {
			var itemS = MayBe.Return(styleSelector, x => x.SelectStyle(item, container), () => itemStyle);
			var baseStyle = MayBe.Return(DashboardItemStyleSelector, x => x.SelectStyle(item, container), () => DashboardItemStyle);
			// Merging happens only when both levels produced a style. The item style is the
			// result, and the base style contributes only the setters whose property the item
			// style does not already set.
			if(baseStyle != null && itemS != null) {
				// Matching is by property name alone. Setters are grouped into a lookup so each
				// base setter can be checked in one step.
				var itemSLookup = itemS.Setters.Cast<Setter>().ToLookup(x => x.Property.Name);
				// Example: the item style sets Background and Padding, and the base style sets
				// Background and Margin. Only Margin passes this filter, so the result has the
				// item's Background, Padding, and the base Margin.
				var notOverridedSetters = baseStyle.Setters.Cast<Setter>().Where(x => !itemSLookup.Contains(x.Property.Name));
				// The base setters are added to the item style object itself, not to a copy. After
				// one merge, another call with the same pair of styles finds every base name
				// present and adds nothing.
				notOverridedSetters.ForEach(x => itemS.Setters.Add(x));
				return itemS;
			}
			// If only one level produced a style, that one is returned as is. If neither did, the
			// result is null and the item keeps its default look.
			return baseStyle ?? itemS;
		}
		void Clear() {
			// Nothing happens when the behavior is not attached. Otherwise the manager is left
			// with no layout root until a non-null view model triggers Update.
			MayBe.Do(AssociatedObject, x => x.LayoutRoot = null);
		}
		void Update() {
			// Update can be called back before attachment or after the view model was cleared. In
			// those cases it does nothing rather than build a layout with nowhere to put it.
			if(AssociatedObject == null || DashboardViewModel == null)
				return;
			// Batching keeps the manager from reacting to the intermediate state while the root is
			// replaced.
			AssociatedObject.BeginUpdate();
			try {
				// Each rebuild starts from a new, empty group with zero margin. The previous root
				// is replaced wholesale, not updated.
				var layout = new DashboardLayoutGroup() { Margin = new Thickness(0) };
				// The behavior passes itself to the view model's layout, which is how the
				// layout-building code can reach SelectStyle and the style properties.
				DashboardViewModel.Layout.CreateLayout(layout, this);
				// The new root is assigned only after CreateLayout returns. If CreateLayout
				// throws, the old root stays in place.
				AssociatedObject.LayoutRoot = layout;
			} finally {
				// EndUpdate is in the finally block, so an exception from CreateLayout still
				// closes the update batch that BeginUpdate opened.
				AssociatedObject.EndUpdate();
			}
		}
		protected override void OnAttached() {
			base.OnAttached();
			// A view model set before attachment produced no layout, because Update returned early
			// while AssociatedObject was null. Invalidating here builds the first layout once a
			// manager is present.
			InvalidateViewModel();
		}
	}
}
