/*
 * Gives the NavBar controls strongly typed style and trigger objects that stand in for untyped
 * setters. Each Style class names its target control through GetTargetType and exposes one CLR
 * property per dependency property: a read passes the dependency property field and its owner type
 * to the inherited GetValue, and a write passes the field and value to SetValue. Each Style
 * property also has a _Source twin of type MarkupExtension, routed through GetSource_ and
 * SetSource for the same dependency property. The TriggerExtension classes repeat only the typed
 * properties. No class declares fields, so any stored state sits in the base classes.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

#pragma warning disable 1591

namespace DevExpress.Xpf.NavBar.TypedStyles {
	/// <summary>
	/// Typed style for NavBarGroupItemsControl, built on ItemsControlStyle; the three wrappers
	/// declared here read and write dependency properties reached through NavBarGroupItemsControl,
	/// and each has a _Source twin.
	/// </summary>
	public class NavBarGroupItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		/// <summary>
		/// Returns NavBarGroupItemsControl as the control this style describes; the wrappers below
		/// pass that same type to GetValue as the owner, so a subclass that returned another type
		/// here would still read these properties against NavBarGroupItemsControl.
		/// </summary>
		protected override Type GetTargetType() { return typeof(NavBarGroupItemsControl); }
		/// <summary>
		/// Typed as INotifyCollectionChanged, so only a collection that raises change notifications
		/// can be assigned through this wrapper; a plain IEnumerable or array is rejected at
		/// compile time.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ItemsSourceCore")]
		public INotifyCollectionChanged ItemsSourceCore { get { return GetValue<INotifyCollectionChanged>(NavBarGroupItemsControl.ItemsSourceCoreProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ItemsSourceCoreProperty, value); } }
		/// <summary>
		/// Targets ItemsSourceCoreProperty, the same dependency property as the typed wrapper
		/// above, so setting both on one style feeds two inputs into a single property.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ItemsSourceCore")]
		public System.Windows.Markup.MarkupExtension ItemsSourceCore_Source { get { return GetSource_(NavBarGroupItemsControl.ItemsSourceCoreProperty); } set { SetSource(NavBarGroupItemsControl.ItemsSourceCoreProperty, value); } }
		/// <summary>
		/// A plain bool wrapper; the value travels through the generic GetValue&lt;bool&gt; and
		/// SetValue calls.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ShowViewBorder")]
		public bool ShowViewBorder { get { return GetValue<bool>(NavBarGroupItemsControl.ShowViewBorderProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ShowViewBorderProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ShowViewBorder")]
		public System.Windows.Markup.MarkupExtension ShowViewBorder_Source { get { return GetSource_(NavBarGroupItemsControl.ShowViewBorderProperty); } set { SetSource(NavBarGroupItemsControl.ShowViewBorderProperty, value); } }
		/// <summary>
		/// Typed with the NavBarViewKind enum, so only members of that enum can be assigned from
		/// code.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ViewKind")]
		public NavBarViewKind ViewKind { get { return GetValue<NavBarViewKind>(NavBarGroupItemsControl.ViewKindProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ViewKindProperty, value); } }
		/// <summary>
		/// Markup-extension twin for ViewKindProperty, for when the view kind is supplied
		/// indirectly rather than as an enum literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ViewKind")]
		public System.Windows.Markup.MarkupExtension ViewKind_Source { get { return GetSource_(NavBarGroupItemsControl.ViewKindProperty); } set { SetSource(NavBarGroupItemsControl.ViewKindProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart of the group items control style, deriving from
	/// ItemsControlTriggerExtension; it repeats the same three typed wrappers with identical
	/// dependency properties and owner type, but has no _Source twins and no GetTargetType
	/// override.
	/// </summary>
	public class NavBarGroupItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
		/// <summary>
		/// Keeps the INotifyCollectionChanged restriction of the style wrapper, so trigger values
		/// face the same compile-time limit.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ItemsSourceCore")]
		public INotifyCollectionChanged ItemsSourceCore { get { return GetValue<INotifyCollectionChanged>(NavBarGroupItemsControl.ItemsSourceCoreProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ItemsSourceCoreProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ShowViewBorder")]
		public bool ShowViewBorder { get { return GetValue<bool>(NavBarGroupItemsControl.ShowViewBorderProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ShowViewBorderProperty, value); } }
		/// <summary>
		/// Same NavBarViewKind typing as the style class, so style and trigger values for ViewKind
		/// are interchangeable.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarGroupItemsControl), "ViewKind")]
		public NavBarViewKind ViewKind { get { return GetValue<NavBarViewKind>(NavBarGroupItemsControl.ViewKindProperty, typeof(NavBarGroupItemsControl)); } set { SetValue(NavBarGroupItemsControl.ViewKindProperty, value); } }
	}
	/// <summary>
	/// Typed style for NavBarControl with thirteen typed wrappers, each paired with a _Source twin;
	/// Category attributes group several of them under SelectionOptions or Data, and one is hidden
	/// with Browsable(false).
	/// </summary>
	public class NavBarControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Names NavBarControl as the described type; every wrapper in this class also passes
		/// typeof(NavBarControl) as the owner to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(NavBarControl); }
		/// <summary>
		/// Browsable(false) hides ActiveGroup from property grids that honor System.ComponentModel
		/// browsability. It is typed as NavBarGroup, whereas SelectedGroup below takes any object
		/// and goes through a different dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ActiveGroup")]
		[Browsable(false)]
		public NavBarGroup ActiveGroup { get { return GetValue<NavBarGroup>(NavBarControl.ActiveGroupProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ActiveGroupProperty, value); } }
		/// <summary>
		/// The _Source twin carries the same Browsable(false), so neither path to
		/// ActiveGroupProperty is shown in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ActiveGroup")]
		[Browsable(false)]
		public System.Windows.Markup.MarkupExtension ActiveGroup_Source { get { return GetSource_(NavBarControl.ActiveGroupProperty); } set { SetSource(NavBarControl.ActiveGroupProperty, value); } }
		/// <summary>
		/// Belongs to the SelectionOptions category together with AllowSelectItem and
		/// EachGroupHasSelectedItem; attribute order has no effect in C#, so the swapped order on
		/// the next pairs changes nothing.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectDisabledItem")]
		[Category("SelectionOptions")]
		public bool AllowSelectDisabledItem { get { return GetValue<bool>(NavBarControl.AllowSelectDisabledItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.AllowSelectDisabledItemProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectDisabledItem")]
		[Category("SelectionOptions")]
		public System.Windows.Markup.MarkupExtension AllowSelectDisabledItem_Source { get { return GetSource_(NavBarControl.AllowSelectDisabledItemProperty); } set { SetSource(NavBarControl.AllowSelectDisabledItemProperty, value); } }
		/// <summary>
		/// Typed bool wrapper for AllowSelectItemProperty; this property is separate from
		/// AllowSelectDisabledItemProperty, and the wrappers do not relate the two values.
		/// </summary>
		[Category("SelectionOptions")]
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectItem")]
		public bool AllowSelectItem { get { return GetValue<bool>(NavBarControl.AllowSelectItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.AllowSelectItemProperty, value); } }
		[Category("SelectionOptions")]
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectItem")]
		public System.Windows.Markup.MarkupExtension AllowSelectItem_Source { get { return GetSource_(NavBarControl.AllowSelectItemProperty); } set { SetSource(NavBarControl.AllowSelectItemProperty, value); } }
		/// <summary>
		/// Another SelectionOptions bool; its value goes straight to
		/// EachGroupHasSelectedItemProperty with no checks in the wrapper.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "EachGroupHasSelectedItem")]
		[Category("SelectionOptions")]
		public bool EachGroupHasSelectedItem { get { return GetValue<bool>(NavBarControl.EachGroupHasSelectedItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.EachGroupHasSelectedItemProperty, value); } }
		[Category("SelectionOptions")]
		[DXTypedStyleDescription(typeof(NavBarControl), "EachGroupHasSelectedItem")]
		public System.Windows.Markup.MarkupExtension EachGroupHasSelectedItem_Source { get { return GetSource_(NavBarControl.EachGroupHasSelectedItemProperty); } set { SetSource(NavBarControl.EachGroupHasSelectedItemProperty, value); } }
		/// <summary>
		/// GroupDescription is a string in the Data category; the wrapper passes any string, null
		/// included, straight to SetValue.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NavBarControl), "GroupDescription")]
		public string GroupDescription { get { return GetValue<string>(NavBarControl.GroupDescriptionProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.GroupDescriptionProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "GroupDescription")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension GroupDescription_Source { get { return GetSource_(NavBarControl.GroupDescriptionProperty); } set { SetSource(NavBarControl.GroupDescriptionProperty, value); } }
		/// <summary>
		/// Uses the non-generic IEnumerable, so any sequence is accepted here, unlike the
		/// INotifyCollectionChanged requirement on the group items control.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemsSource")]
		public IEnumerable ItemsSource { get { return GetValue<IEnumerable>(NavBarControl.ItemsSourceProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemsSourceProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemsSource")]
		public System.Windows.Markup.MarkupExtension ItemsSource_Source { get { return GetSource_(NavBarControl.ItemsSourceProperty); } set { SetSource(NavBarControl.ItemsSourceProperty, value); } }
		/// <summary>
		/// Takes a whole Style object for ItemStyleProperty, nested inside this typed style.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemStyle")]
		public Style ItemStyle { get { return GetValue<Style>(NavBarControl.ItemStyleProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemStyle")]
		public System.Windows.Markup.MarkupExtension ItemStyle_Source { get { return GetSource_(NavBarControl.ItemStyleProperty); } set { SetSource(NavBarControl.ItemStyleProperty, value); } }
		/// <summary>
		/// ItemTemplate and ItemTemplateSelector are separate dependency properties, and these
		/// wrappers let a style set either or both without choosing between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplate")]
		public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(NavBarControl.ItemTemplateProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplate")]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source { get { return GetSource_(NavBarControl.ItemTemplateProperty); } set { SetSource(NavBarControl.ItemTemplateProperty, value); } }
		/// <summary>
		/// Typed as DataTemplateSelector, so a selector subclass can be assigned directly.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplateSelector")]
		public DataTemplateSelector ItemTemplateSelector { get { return GetValue<DataTemplateSelector>(NavBarControl.ItemTemplateSelectorProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ItemTemplateSelector_Source { get { return GetSource_(NavBarControl.ItemTemplateSelectorProperty); } set { SetSource(NavBarControl.ItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// Typed as object, so a style can assign any value, such as a data item, without a cast.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedGroup")]
		public object SelectedGroup { get { return GetValue<object>(NavBarControl.SelectedGroupProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedGroupProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedGroup")]
		public System.Windows.Markup.MarkupExtension SelectedGroup_Source { get { return GetSource_(NavBarControl.SelectedGroupProperty); } set { SetSource(NavBarControl.SelectedGroupProperty, value); } }
		/// <summary>
		/// SelectedItem is also object-typed and separate from SelectedItems below; nothing here
		/// keeps the two consistent.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItem")]
		public object SelectedItem { get { return GetValue<object>(NavBarControl.SelectedItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedItemProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItem")]
		public System.Windows.Markup.MarkupExtension SelectedItem_Source { get { return GetSource_(NavBarControl.SelectedItemProperty); } set { SetSource(NavBarControl.SelectedItemProperty, value); } }
		/// <summary>
		/// System.Collections.IEnumerable is the same type as IEnumerable used for ItemsSource,
		/// since System.Collections is imported; only the spelling differs.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItems")]
		public System.Collections.IEnumerable SelectedItems { get { return GetValue<System.Collections.IEnumerable>(NavBarControl.SelectedItemsProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItems")]
		public System.Windows.Markup.MarkupExtension SelectedItems_Source { get { return GetSource_(NavBarControl.SelectedItemsProperty); } set { SetSource(NavBarControl.SelectedItemsProperty, value); } }
		/// <summary>
		/// Accepts any NavBarViewBase subclass as the view object.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "View")]
		public NavBarViewBase View { get { return GetValue<NavBarViewBase>(NavBarControl.ViewProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ViewProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "View")]
		public System.Windows.Markup.MarkupExtension View_Source { get { return GetSource_(NavBarControl.ViewProperty); } set { SetSource(NavBarControl.ViewProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart of NavBarControlStyle, deriving from ControlTriggerExtension; it lists
	/// the same thirteen typed wrappers with the same attributes, without _Source twins.
	/// </summary>
	public class NavBarControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Keeps Browsable(false) on ActiveGroup, so property grids hide it for both the style and
		/// the trigger.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavBarControl), "ActiveGroup")]
		[Browsable(false)]
		public NavBarGroup ActiveGroup { get { return GetValue<NavBarGroup>(NavBarControl.ActiveGroupProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ActiveGroupProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectDisabledItem")]
		[Category("SelectionOptions")]
		public bool AllowSelectDisabledItem { get { return GetValue<bool>(NavBarControl.AllowSelectDisabledItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.AllowSelectDisabledItemProperty, value); } }
		[Category("SelectionOptions")]
		[DXTypedStyleDescription(typeof(NavBarControl), "AllowSelectItem")]
		public bool AllowSelectItem { get { return GetValue<bool>(NavBarControl.AllowSelectItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.AllowSelectItemProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "EachGroupHasSelectedItem")]
		[Category("SelectionOptions")]
		public bool EachGroupHasSelectedItem { get { return GetValue<bool>(NavBarControl.EachGroupHasSelectedItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.EachGroupHasSelectedItemProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NavBarControl), "GroupDescription")]
		public string GroupDescription { get { return GetValue<string>(NavBarControl.GroupDescriptionProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.GroupDescriptionProperty, value); } }
		/// <summary>
		/// ItemsSource on triggers keeps the Data category and the non-generic IEnumerable typing
		/// of the style wrapper.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemsSource")]
		public IEnumerable ItemsSource { get { return GetValue<IEnumerable>(NavBarControl.ItemsSourceProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemStyle")]
		public Style ItemStyle { get { return GetValue<Style>(NavBarControl.ItemStyleProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplate")]
		public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(NavBarControl.ItemTemplateProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "ItemTemplateSelector")]
		public DataTemplateSelector ItemTemplateSelector { get { return GetValue<DataTemplateSelector>(NavBarControl.ItemTemplateSelectorProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ItemTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedGroup")]
		public object SelectedGroup { get { return GetValue<object>(NavBarControl.SelectedGroupProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedGroupProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItem")]
		public object SelectedItem { get { return GetValue<object>(NavBarControl.SelectedItemProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedItemProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "SelectedItems")]
		public System.Collections.IEnumerable SelectedItems { get { return GetValue<System.Collections.IEnumerable>(NavBarControl.SelectedItemsProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.SelectedItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(NavBarControl), "View")]
		public NavBarViewBase View { get { return GetValue<NavBarViewBase>(NavBarControl.ViewProperty, typeof(NavBarControl)); } set { SetValue(NavBarControl.ViewProperty, value); } }
	}
	/// <summary>
	/// Typed style for ItemForegroundWrapper, built on ControlStyle, with two typed wrappers and
	/// their _Source twins.
	/// </summary>
	public class ItemForegroundWrapperStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() { return typeof(ItemForegroundWrapper); }
		/// <summary>
		/// Owner is typed as the base Control, so any control instance can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "Owner")]
		public Control Owner { get { return GetValue<Control>(ItemForegroundWrapper.OwnerProperty, typeof(ItemForegroundWrapper)); } set { SetValue(ItemForegroundWrapper.OwnerProperty, value); } }
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "Owner")]
		public System.Windows.Markup.MarkupExtension Owner_Source { get { return GetSource_(ItemForegroundWrapper.OwnerProperty); } set { SetSource(ItemForegroundWrapper.OwnerProperty, value); } }
		/// <summary>
		/// OwnerForeground takes a Brush and uses OwnerForegroundProperty, which is separate from
		/// OwnerProperty; these wrappers do not derive one value from the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "OwnerForeground")]
		public Brush OwnerForeground { get { return GetValue<Brush>(ItemForegroundWrapper.OwnerForegroundProperty, typeof(ItemForegroundWrapper)); } set { SetValue(ItemForegroundWrapper.OwnerForegroundProperty, value); } }
		/// <summary>
		/// Markup-extension twin, for a brush supplied indirectly instead of as a literal Brush.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "OwnerForeground")]
		public System.Windows.Markup.MarkupExtension OwnerForeground_Source { get { return GetSource_(ItemForegroundWrapper.OwnerForegroundProperty); } set { SetSource(ItemForegroundWrapper.OwnerForegroundProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart for ItemForegroundWrapper, deriving from ControlTriggerExtension; it has
	/// the same two typed wrappers and no _Source twins.
	/// </summary>
	public class ItemForegroundWrapperTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "Owner")]
		public Control Owner { get { return GetValue<Control>(ItemForegroundWrapper.OwnerProperty, typeof(ItemForegroundWrapper)); } set { SetValue(ItemForegroundWrapper.OwnerProperty, value); } }
		/// <summary>
		/// Uses the same dependency property and owner type as the style's OwnerForeground, so
		/// style and trigger address one property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ItemForegroundWrapper), "OwnerForeground")]
		public Brush OwnerForeground { get { return GetValue<Brush>(ItemForegroundWrapper.OwnerForegroundProperty, typeof(ItemForegroundWrapper)); } set { SetValue(ItemForegroundWrapper.OwnerForegroundProperty, value); } }
	}
}
