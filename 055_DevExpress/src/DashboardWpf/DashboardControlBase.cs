/*
 * Declares the shared bindable surface of a WPF dashboard control: print and maximize switches,
 * Style and StyleSelector pairs for each dashboard item kind, title, parameter and export
 * templates, and an inheritable dashboard view model. The static constructor registers every
 * dependency property once for the type and fills the static readonly fields through out
 * arguments, so each CLR wrapper only forwards to GetValue or SetValue. Changes to the print,
 * maximize and parameters-button properties go from static callbacks into protected virtual hooks
 * that are empty here, so a subclass reacts by overriding them. The view model is an attached,
 * inherited property, so elements inside the control can read it with GetDashboardViewModel.
 */
using System;
using System.ComponentModel;
using DevExpress.DashboardWpf.Internal;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Utils;
namespace DevExpress.DashboardWpf {
	/// <summary>
	/// The class declares no instance fields, so all of its state lives in the dependency property
	/// store, and styles, bindings and templates can set any of these values.
	/// </summary>
	public abstract class DashboardControlBase : System.Windows.Controls.Control {
		/// <summary>
		/// Shared by the Obsolete attributes on ShowTitleProperty and on ShowTitle, so both carry
		/// the same message and point users to the dashboard title's own Visible setting.
		/// </summary>
		const string ShowTitleObsoleteMessage = "The ShowTitle property is obsolete. Use the Dashboard.Title.Visible property instead.";
		/// <summary>
		/// These defaults are handed to the registrations in the static constructor: through them
		/// AllowPrintDashboardItems starts false and AllowMaximizeDashboardItems starts true on
		/// every new instance until a value is set.
		/// </summary>
		const bool DefaultAllowPrintDashboardItems = false;
		const bool DefaultAllowPrintDashboard = true;
		const bool DefaultAllowMaximizeDashboardItems = true;
		/// <summary>
		/// This is the write key of the read-only ActualMaximizedDashboardItemVisibility property.
		/// Because it is protected, only this class and its subclasses can change the value, while
		/// outside code can only read it or bind to it through
		/// ActualMaximizedDashboardItemVisibilityProperty. In WPF, setting a read-only property
		/// through the public identifier instead of the key throws.
		/// </summary>
		protected static readonly System.Windows.DependencyPropertyKey ActualMaximizedDashboardItemVisibilityPropertyKey;
		public static readonly System.Windows.DependencyProperty AllowPrintDashboardProperty;
		public static readonly System.Windows.DependencyProperty AllowPrintDashboardItemsProperty;
		public static readonly System.Windows.DependencyProperty AllowMaximizeDashboardItemsProperty;
		/// <summary>
		/// Each visual item kind gets a Style property and a StyleSelector property, and the static
		/// constructor registers them in pairs without passing a default. No code in this class
		/// reads any of them, so their effect comes from whatever templates bind to them.
		/// </summary>
		public static readonly System.Windows.DependencyProperty BoundImageItemStyleProperty;
		public static readonly System.Windows.DependencyProperty BoundImageItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty CardItemStyleProperty;
		public static readonly System.Windows.DependencyProperty CardItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty ChartItemStyleProperty;
		public static readonly System.Windows.DependencyProperty ChartItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty ComboBoxItemStyleProperty;
		public static readonly System.Windows.DependencyProperty ComboBoxItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty GaugeItemStyleProperty;
		public static readonly System.Windows.DependencyProperty GaugeItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty GridItemStyleProperty;
		public static readonly System.Windows.DependencyProperty GridItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty ImageItemStyleProperty;
		public static readonly System.Windows.DependencyProperty ImageItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty ListBoxItemStyleProperty;
		public static readonly System.Windows.DependencyProperty ListBoxItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty MapItemStyleProperty;
		public static readonly System.Windows.DependencyProperty MapItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty PieItemStyleProperty;
		public static readonly System.Windows.DependencyProperty PieItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty PivotItemStyleProperty;
		public static readonly System.Windows.DependencyProperty PivotItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty RangeItemStyleProperty;
		public static readonly System.Windows.DependencyProperty RangeItemStyleSelectorProperty;
		/// <summary>
		/// This field is registered on its own through DependencyPropertyManager, before the fluent
		/// chain runs, with a default of true.
		/// </summary>
		[Obsolete(DashboardControlBase.ShowTitleObsoleteMessage)]
		public static readonly System.Windows.DependencyProperty ShowTitleProperty;
		public static readonly System.Windows.DependencyProperty TextBoxItemStyleProperty;
		public static readonly System.Windows.DependencyProperty TextBoxItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty TreemapItemStyleProperty;
		public static readonly System.Windows.DependencyProperty TreemapItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty TreeViewItemStyleProperty;
		public static readonly System.Windows.DependencyProperty TreeViewItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty DashboardItemStyleProperty;
		public static readonly System.Windows.DependencyProperty DashboardItemStyleSelectorProperty;
		public static readonly System.Windows.DependencyProperty ItemGroupStyleProperty;
		public static readonly System.Windows.DependencyProperty ItemGroupStyleSelectorProperty;
		/// <summary>
		/// This is the backing field of an attached property rather than an ordinary one. Its
		/// registration marks it inherited and two-way by default, so a value set on the control
		/// flows down to its descendants, and a binding on it writes back unless the binding says
		/// otherwise.
		/// </summary>
		[Xpf.Core.Native.IgnoreDependencyPropertiesConsistencyCheckerAttribute]
		public static readonly System.Windows.DependencyProperty DashboardViewModelProperty;
		public static readonly System.Windows.DependencyProperty ParametersTemplateProperty;
		public static readonly System.Windows.DependencyProperty ShowParametersButtonProperty;
		public static readonly System.Windows.DependencyProperty ExportTemplateProperty;
		public static readonly System.Windows.DependencyProperty TitleStyleProperty;
		public static readonly System.Windows.DependencyProperty TitleCustomizationsTemplateProperty;
		/// <summary>
		/// This is the public identifier used to read or bind the maximized-item visibility. Its
		/// registered default is Collapsed, and it can only be written through the protected key.
		/// </summary>
		public static readonly System.Windows.DependencyProperty ActualMaximizedDashboardItemVisibilityProperty;
		/// <summary>
		/// ShowTitle is hidden from designers and code completion. Its getter unboxes to bool,
		/// which only works because the registration gives the property a non-null default of true.
		/// </summary>
		[Obsolete(DashboardControlBase.ShowTitleObsoleteMessage)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public bool ShowTitle {
			get { return (bool)GetValue(ShowTitleProperty); }
			set { SetValue(ShowTitleProperty, value); }
		}
		/// <summary>
		/// Defaults to true, the literal passed at registration. A change runs
		/// OnAllowPrintDashboardChanged with the old and new values through the callback attached
		/// in the static constructor.
		/// </summary>
		public bool AllowPrintDashboard {
			get { return (bool)GetValue(AllowPrintDashboardProperty); }
			set { SetValue(AllowPrintDashboardProperty, value); }
		}
		/// <summary>
		/// Defaults to false through DefaultAllowPrintDashboardItems. A change runs
		/// OnAllowPrintDashboardItemsChanged with the old and new values, so an override can tell,
		/// for example, a false-to-true switch from a true-to-false one.
		/// </summary>
		public bool AllowPrintDashboardItems {
			get { return (bool)GetValue(AllowPrintDashboardItemsProperty); }
			set { SetValue(AllowPrintDashboardItemsProperty, value); }
		}
		/// <summary>
		/// Defaults to true through DefaultAllowMaximizeDashboardItems. A change runs
		/// OnAllowMaximizeDashboardItemsChanged with the old and new values.
		/// </summary>
		public bool AllowMaximizeDashboardItems {
			get { return (bool)GetValue(AllowMaximizeDashboardItemsProperty); }
			set { SetValue(AllowMaximizeDashboardItemsProperty, value); }
		}
		public System.Windows.Style BoundImageItemStyle {
			get { return (System.Windows.Style)GetValue(BoundImageItemStyleProperty); }
			set { SetValue(BoundImageItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector BoundImageItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(BoundImageItemStyleSelectorProperty); }
			set { SetValue(BoundImageItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style CardItemStyle {
			get { return (System.Windows.Style)GetValue(CardItemStyleProperty); }
			set { SetValue(CardItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector CardItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(CardItemStyleSelectorProperty); }
			set { SetValue(CardItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style ChartItemStyle {
			get { return (System.Windows.Style)GetValue(ChartItemStyleProperty); }
			set { SetValue(ChartItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector ChartItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(ChartItemStyleSelectorProperty); }
			set { SetValue(ChartItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style ComboBoxItemStyle {
			get { return (System.Windows.Style)GetValue(ComboBoxItemStyleProperty); }
			set { SetValue(ComboBoxItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector ComboBoxItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(ComboBoxItemStyleSelectorProperty); }
			set { SetValue(ComboBoxItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style GaugeItemStyle {
			get { return (System.Windows.Style)GetValue(GaugeItemStyleProperty); }
			set { SetValue(GaugeItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector GaugeItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(GaugeItemStyleSelectorProperty); }
			set { SetValue(GaugeItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style GridItemStyle {
			get { return (System.Windows.Style)GetValue(GridItemStyleProperty); }
			set { SetValue(GridItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector GridItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(GridItemStyleSelectorProperty); }
			set { SetValue(GridItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style ImageItemStyle {
			get { return (System.Windows.Style)GetValue(ImageItemStyleProperty); }
			set { SetValue(ImageItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector ImageItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(ImageItemStyleSelectorProperty); }
			set { SetValue(ImageItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style ListBoxItemStyle {
			get { return (System.Windows.Style)GetValue(ListBoxItemStyleProperty); }
			set { SetValue(ListBoxItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector ListBoxItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(ListBoxItemStyleSelectorProperty); }
			set { SetValue(ListBoxItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style MapItemStyle {
			get { return (System.Windows.Style)GetValue(MapItemStyleProperty); }
			set { SetValue(MapItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector MapItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(MapItemStyleSelectorProperty); }
			set { SetValue(MapItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style PieItemStyle {
			get { return (System.Windows.Style)GetValue(PieItemStyleProperty); }
			set { SetValue(PieItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector PieItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(PieItemStyleSelectorProperty); }
			set { SetValue(PieItemStyleSelectorProperty, value); }
		}
		public System.Windows.DataTemplate ParametersTemplate {
			get { return (System.Windows.DataTemplate)GetValue(ParametersTemplateProperty); }
			set { SetValue(ParametersTemplateProperty, value); }
		}
		public System.Windows.Style TitleStyle {
			get { return (System.Windows.Style)GetValue(TitleStyleProperty); }
			set { SetValue(TitleStyleProperty, value); }
		}
		public System.Windows.DataTemplate TitleCustomizationsTemplate {
			get { return (System.Windows.DataTemplate)GetValue(TitleCustomizationsTemplateProperty); }
			set { SetValue(TitleCustomizationsTemplateProperty, value); }
		}
		/// <summary>
		/// Defaults to true. Unlike the print and maximize switches, its change callback passes no
		/// old or new value, so OnShowParametersButtonChanged must read ShowParametersButton itself
		/// when it needs the current state.
		/// </summary>
		public bool ShowParametersButton {
			get { return (bool)GetValue(ShowParametersButtonProperty); }
			set { SetValue(ShowParametersButtonProperty, value); }
		}
		public System.Windows.DataTemplate ExportTemplate {
			get { return (System.Windows.DataTemplate)GetValue(ExportTemplateProperty); }
			set { SetValue(ExportTemplateProperty, value); }
		}
		public System.Windows.Style PivotItemStyle {
			get { return (System.Windows.Style)GetValue(PivotItemStyleProperty); }
			set { SetValue(PivotItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector PivotItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(PivotItemStyleSelectorProperty); }
			set { SetValue(PivotItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style RangeItemStyle {
			get { return (System.Windows.Style)GetValue(RangeItemStyleProperty); }
			set { SetValue(RangeItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector RangeItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(RangeItemStyleSelectorProperty); }
			set { SetValue(RangeItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style TextBoxItemStyle {
			get { return (System.Windows.Style)GetValue(TextBoxItemStyleProperty); }
			set { SetValue(TextBoxItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector TextBoxItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(TextBoxItemStyleSelectorProperty); }
			set { SetValue(TextBoxItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style TreemapItemStyle {
			get { return (System.Windows.Style)GetValue(TreemapItemStyleProperty); }
			set { SetValue(TreemapItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector TreemapItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(TreemapItemStyleSelectorProperty); }
			set { SetValue(TreemapItemStyleSelectorProperty, value); }
		}
		public System.Windows.Style TreeViewItemStyle {
			get { return (System.Windows.Style)GetValue(TreeViewItemStyleProperty); }
			set { SetValue(TreeViewItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector TreeViewItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(TreeViewItemStyleSelectorProperty); }
			set { SetValue(TreeViewItemStyleSelectorProperty, value); }
		}
		/// <summary>
		/// This style and selector target item groups rather than single items, and they are
		/// registered alongside the per-kind pairs.
		/// </summary>
		public System.Windows.Style ItemGroupStyle {
			get { return (System.Windows.Style)GetValue(ItemGroupStyleProperty); }
			set { SetValue(ItemGroupStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector ItemGroupStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(ItemGroupStyleSelectorProperty); }
			set { SetValue(ItemGroupStyleSelectorProperty, value); }
		}
		/// <summary>
		/// This style and selector are not tied to one item kind. How they combine with the
		/// per-kind values is decided by the templates that consume them; this class only stores
		/// them.
		/// </summary>
		public System.Windows.Style DashboardItemStyle {
			get { return (System.Windows.Style)GetValue(DashboardItemStyleProperty); }
			set { SetValue(DashboardItemStyleProperty, value); }
		}
		public System.Windows.Controls.StyleSelector DashboardItemStyleSelector {
			get { return (System.Windows.Controls.StyleSelector)GetValue(DashboardItemStyleSelectorProperty); }
			set { SetValue(DashboardItemStyleSelectorProperty, value); }
		}
		/// <summary>
		/// Its value changes only through the protected setter, which writes through the key. The
		/// getter's unboxing relies on the registered non-null default of Collapsed.
		/// </summary>
		public System.Windows.Visibility ActualMaximizedDashboardItemVisibility {
			get { return (System.Windows.Visibility)GetValue(ActualMaximizedDashboardItemVisibilityProperty); }
			protected set { SetValue(ActualMaximizedDashboardItemVisibilityPropertyKey, value); }
		}
		/// <summary>
		/// This internal instance property is a view of the same attached property that
		/// GetDashboardViewModel reads, so a value set here on the control is what its descendants
		/// inherit. The registration passes null as the default, so it returns null until a view
		/// model is assigned.
		/// </summary>
		internal IBaseDashboardViewModel DashboardViewModel {
			get { return (IBaseDashboardViewModel)GetValue(DashboardViewModelProperty); }
			set { SetValue(DashboardViewModelProperty, value); }
		}
		/// <summary>
		/// Does nothing, because every initial value comes from the property metadata registered in
		/// the static constructor, which runs before any instance is created.
		/// </summary>
		public DashboardControlBase() {
		}
		/// <summary>
		/// This constructor runs once, before the type is first used. Registration has to happen
		/// here because the fields are static readonly, and C# lets such fields be assigned,
		/// including as out arguments, only in a static constructor or a field initializer.
		/// </summary>
		static DashboardControlBase() {
			// ShowTitle is kept out of the fluent chain. The PropertyMetadata default of true is
			// what keeps the bool cast in the ShowTitle getter valid before anyone sets the
			// property.
			ShowTitleProperty = DependencyPropertyManager.Register("ShowTitle", typeof(bool), typeof(DashboardControlBase), new System.Windows.PropertyMetadata(true));
			// Each Register call in this fluent chain takes a lambda that names the CLR wrapper
			// and the out field to fill, and optionally a default and a change callback; the
			// callbacks receive the instance as d and forward to its virtual hook. The attached
			// view model gets a null default with the Inherits and BindsTwoWayByDefault options,
			// and the read-only visibility yields both the key and the public identifier. Every
			// field except ShowTitleProperty is assigned here, so dropping a line leaves that
			// field null and makes its wrapper fail at runtime.
			DependencyPropertyRegistrator<DashboardControlBase>.New()
				.OverrideDefaultStyleKey()
				.RegisterAttached<System.Windows.DependencyObject, IBaseDashboardViewModel>(x => GetDashboardViewModel(x), out DashboardViewModelProperty, null, System.Windows.FrameworkPropertyMetadataOptions.Inherits | System.Windows.FrameworkPropertyMetadataOptions.BindsTwoWayByDefault)
				.Register(x => x.GridItemStyle, out GridItemStyleProperty)
				.Register(x => x.GridItemStyleSelector, out GridItemStyleSelectorProperty)
				.Register(x => x.PivotItemStyle, out PivotItemStyleProperty)
				.Register(x => x.PivotItemStyleSelector, out PivotItemStyleSelectorProperty)
				.Register(x => x.MapItemStyle, out MapItemStyleProperty)
				.Register(x => x.MapItemStyleSelector, out MapItemStyleSelectorProperty)
				.Register(x => x.ChartItemStyle, out ChartItemStyleProperty)
				.Register(x => x.ChartItemStyleSelector, out ChartItemStyleSelectorProperty)
				.Register(x => x.ImageItemStyle, out ImageItemStyleProperty)
				.Register(x => x.ImageItemStyleSelector, out ImageItemStyleSelectorProperty)
				.Register(x => x.ComboBoxItemStyle, out ComboBoxItemStyleProperty)
				.Register(x => x.ComboBoxItemStyleSelector, out ComboBoxItemStyleSelectorProperty)
				.Register(x => x.ListBoxItemStyle, out ListBoxItemStyleProperty)
				.Register(x => x.ListBoxItemStyleSelector, out ListBoxItemStyleSelectorProperty)
				.Register(x => x.TreeViewItemStyle, out TreeViewItemStyleProperty)
				.Register(x => x.TreeViewItemStyleSelector, out TreeViewItemStyleSelectorProperty)
				.Register(x => x.ItemGroupStyle, out ItemGroupStyleProperty)
				.Register(x => x.ItemGroupStyleSelector, out ItemGroupStyleSelectorProperty)
				.Register(x => x.DashboardItemStyle, out DashboardItemStyleProperty)
				.Register(x => x.DashboardItemStyleSelector, out DashboardItemStyleSelectorProperty)
				.Register(x => x.CardItemStyle, out CardItemStyleProperty)
				.Register(x => x.CardItemStyleSelector, out CardItemStyleSelectorProperty)
				.Register(x => x.TextBoxItemStyle, out TextBoxItemStyleProperty)
				.Register(x => x.TextBoxItemStyleSelector, out TextBoxItemStyleSelectorProperty)
				.Register(x => x.RangeItemStyle, out RangeItemStyleProperty)
				.Register(x => x.RangeItemStyleSelector, out RangeItemStyleSelectorProperty)
				.Register(x => x.BoundImageItemStyle, out BoundImageItemStyleProperty)
				.Register(x => x.BoundImageItemStyleSelector, out BoundImageItemStyleSelectorProperty)
				.Register(x => x.TreemapItemStyle, out TreemapItemStyleProperty)
				.Register(x => x.TreemapItemStyleSelector, out TreemapItemStyleSelectorProperty)
				.Register(x => x.GaugeItemStyle, out GaugeItemStyleProperty)
				.Register(x => x.GaugeItemStyleSelector, out GaugeItemStyleSelectorProperty)
				.Register(x => x.PieItemStyle, out PieItemStyleProperty)
				.Register(x => x.PieItemStyleSelector, out PieItemStyleSelectorProperty)
				.Register(x => x.ParametersTemplate, out ParametersTemplateProperty)
				.Register(x => x.TitleStyle, out TitleStyleProperty)
				.Register(x => x.TitleCustomizationsTemplate, out TitleCustomizationsTemplateProperty)
				.Register(x => x.ShowParametersButton, out ShowParametersButtonProperty, true, (d, e) => d.OnShowParametersButtonChanged())
				.Register(x => x.ExportTemplate, out ExportTemplateProperty)
				.Register(x => x.AllowPrintDashboard, out AllowPrintDashboardProperty, true, (d, oldValue, newValue) => d.OnAllowPrintDashboardChanged(oldValue, newValue))
				.Register(x => x.AllowPrintDashboardItems, out AllowPrintDashboardItemsProperty, DefaultAllowPrintDashboardItems, (d, oldValue, newValue) => d.OnAllowPrintDashboardItemsChanged(oldValue, newValue))
				.Register(x => x.AllowMaximizeDashboardItems, out AllowMaximizeDashboardItemsProperty, DefaultAllowMaximizeDashboardItems, (d, oldValue, newValue) => d.OnAllowMaximizeDashboardItemsChanged(oldValue, newValue))
				.RegisterReadOnly(x => x.ActualMaximizedDashboardItemVisibility, out ActualMaximizedDashboardItemVisibilityPropertyKey, out ActualMaximizedDashboardItemVisibilityProperty, System.Windows.Visibility.Collapsed);
		}
		/// <summary>
		/// Reads the attached view model from any element. Because the property inherits, a
		/// descendant without its own value gets the nearest ancestor's value; for example, a child
		/// element inside the control returns the control's view model. A null dObj throws
		/// NullReferenceException.
		/// </summary>
		public static IBaseDashboardViewModel GetDashboardViewModel(System.Windows.DependencyObject dObj) {
			return (IBaseDashboardViewModel)dObj.GetValue(DashboardViewModelProperty);
		}
		/// <summary>
		/// Sets a local value on dObj. That value replaces what dObj would otherwise inherit from
		/// above and becomes the inherited value for its own descendants.
		/// </summary>
		public static void SetDashboardViewModel(System.Windows.DependencyObject dObj, IBaseDashboardViewModel value) {
			dObj.SetValue(DashboardViewModelProperty, value);
		}
		/// <summary>
		/// This is an empty hook, called from the registration callback after
		/// AllowPrintDashboardItems changes. Subclasses override it to react, and since the base
		/// does nothing, calling base is optional.
		/// </summary>
		protected virtual void OnAllowPrintDashboardItemsChanged(bool oldValue, bool newValue) {
		}
		/// <summary>
		/// This is an empty hook, called after AllowPrintDashboard changes. It receives both
		/// values, so an override can skip work when only one direction of change matters.
		/// </summary>
		protected virtual void OnAllowPrintDashboardChanged(bool oldValue, bool newValue) {
		}
		/// <summary>
		/// This is an empty hook, called after AllowMaximizeDashboardItems changes. A subclass can
		/// use it to update ActualMaximizedDashboardItemVisibility through the protected setter.
		/// </summary>
		protected virtual void OnAllowMaximizeDashboardItemsChanged(bool oldValue, bool newValue) {
		}
		/// <summary>
		/// This is an empty hook, called after ShowParametersButton changes, and it is given
		/// neither the old nor the new value.
		/// </summary>
		protected virtual void OnShowParametersButtonChanged() {
		}
	}
}
