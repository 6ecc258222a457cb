/*
 * Gives ListBoxEdit styles a strongly typed front in which every public property maps to one
 * ListBoxEdit dependency property. Its getter hands that key and typeof(ListBoxEdit) to the
 * GetValue<T> helper inherited from BaseEditStyle, and its setter hands the key and the value to
 * SetValue. Beside every typed property sits a twin ending in _Source. The twin takes a
 * MarkupExtension (a WPF type that includes Binding and StaticResourceExtension) and routes it
 * through GetSource_ and SetSource for the same key, so a value can be given either as a literal
 * or as a markup extension object. The single event forwards subscriptions to AddHandler and
 * RemoveHandler, and GetTargetType names ListBoxEdit as the control the style is for.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Declares no fields of its own, so nothing set through these properties is held in this
    /// class; whatever a style records is kept by the inherited SetValue, SetSource and AddHandler
    /// helpers.
    /// </summary>
    public class ListBoxEditStyle : BaseEditStyle {
        /// <summary>
        /// Overrides the base hook with ListBoxEdit as the target type. Every GetValue call below
        /// also passes typeof(ListBoxEdit), so pointing this class at another editor means changing
        /// both places together.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ListBoxEdit); }
        /// <summary>
        /// DXTypedStyleDescription pairs the member with ListBoxEdit and the property name given as
        /// a string. The compiler does not check that string, so renaming a property means updating
        /// it by hand. The Category attribute groups the member under Behavior in a designer
        /// property grid.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowCollectionView")]
        [System.ComponentModel.Category(@"Behavior")]
        public bool AllowCollectionView { get { return GetValue<bool>(ListBoxEdit.AllowCollectionViewProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowCollectionViewProperty, value); } }
        /// <summary>
        /// This _Source twin reads through GetSource_ and writes through SetSource against the same
        /// AllowCollectionViewProperty key as the bool property above. A literal bool and a markup
        /// extension for one property therefore both address one dependency property. Its
        /// attributes copy those of the typed member, so the two appear side by side in the same
        /// group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowCollectionView")]
        [System.ComponentModel.Category(@"Behavior")]
        public MarkupExtension AllowCollectionView_Source { get { return GetSource_(ListBoxEdit.AllowCollectionViewProperty); } set { SetSource(ListBoxEdit.AllowCollectionViewProperty, value); } }
        /// <summary>
        /// Members with no Category attribute, like this pair, carry only the description and fall
        /// into the designer's default grouping.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowItemHighlighting")]
        public bool AllowItemHighlighting { get { return GetValue<bool>(ListBoxEdit.AllowItemHighlightingProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowItemHighlightingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowItemHighlighting")]
        public MarkupExtension AllowItemHighlighting_Source { get { return GetSource_(ListBoxEdit.AllowItemHighlightingProperty); } set { SetSource(ListBoxEdit.AllowItemHighlightingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowLiveDataShaping")]
        public bool AllowLiveDataShaping { get { return GetValue<bool>(ListBoxEdit.AllowLiveDataShapingProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowLiveDataShapingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowLiveDataShaping")]
        public MarkupExtension AllowLiveDataShaping_Source { get { return GetSource_(ListBoxEdit.AllowLiveDataShapingProperty); } set { SetSource(ListBoxEdit.AllowLiveDataShapingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowRejectUnknownValues")]
        public bool AllowRejectUnknownValues { get { return GetValue<bool>(ListBoxEdit.AllowRejectUnknownValuesProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowRejectUnknownValuesProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowRejectUnknownValues")]
        public MarkupExtension AllowRejectUnknownValues_Source { get { return GetSource_(ListBoxEdit.AllowRejectUnknownValuesProperty); } set { SetSource(ListBoxEdit.AllowRejectUnknownValuesProperty, value); } }
        /// <summary>
        /// DisplayMember is a plain string that reaches SetValue unchanged. This accessor does not
        /// check for null or empty names.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "DisplayMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public string DisplayMember { get { return GetValue<string>(ListBoxEdit.DisplayMemberProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.DisplayMemberProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "DisplayMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension DisplayMember_Source { get { return GetSource_(ListBoxEdit.DisplayMemberProperty); } set { SetSource(ListBoxEdit.DisplayMemberProperty, value); } }
        /// <summary>
        /// Browsable(false) hides FilterCriteria and its _Source twin from designer property grids,
        /// while XAML and code can still set them. The value is a CriteriaOperator from
        /// DevExpress.Data.Filtering, and a null criteria goes straight to SetValue like any other
        /// value.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "FilterCriteria")]
        [System.ComponentModel.Browsable(false)]
        public CriteriaOperator FilterCriteria { get { return GetValue<CriteriaOperator>(ListBoxEdit.FilterCriteriaProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.FilterCriteriaProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "FilterCriteria")]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension FilterCriteria_Source { get { return GetSource_(ListBoxEdit.FilterCriteriaProperty); } set { SetSource(ListBoxEdit.FilterCriteriaProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IncrementalSearch")]
        public bool IncrementalSearch { get { return GetValue<bool>(ListBoxEdit.IncrementalSearchProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.IncrementalSearchProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IncrementalSearch")]
        public MarkupExtension IncrementalSearch_Source { get { return GetSource_(ListBoxEdit.IncrementalSearchProperty); } set { SetSource(ListBoxEdit.IncrementalSearchProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IsSynchronizedWithCurrentItem")]
        [System.ComponentModel.Category(@"Behavior")]
        public bool IsSynchronizedWithCurrentItem { get { return GetValue<bool>(ListBoxEdit.IsSynchronizedWithCurrentItemProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.IsSynchronizedWithCurrentItemProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IsSynchronizedWithCurrentItem")]
        [System.ComponentModel.Category(@"Behavior")]
        public MarkupExtension IsSynchronizedWithCurrentItem_Source { get { return GetSource_(ListBoxEdit.IsSynchronizedWithCurrentItemProperty); } set { SetSource(ListBoxEdit.IsSynchronizedWithCurrentItemProperty, value); } }
        /// <summary>
        /// ItemContainerStyle, ItemsPanel, ItemTemplate and ItemTemplateSelector, together with
        /// their twins, are all marked Browsable(false). This keeps complex WPF objects out of the
        /// property grid. Each setter passes its Style or template instance as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemContainerStyle")]
        [System.ComponentModel.Browsable(false)]
        public Style ItemContainerStyle { get { return GetValue<Style>(ListBoxEdit.ItemContainerStyleProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemContainerStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemContainerStyle")]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension ItemContainerStyle_Source { get { return GetSource_(ListBoxEdit.ItemContainerStyleProperty); } set { SetSource(ListBoxEdit.ItemContainerStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsPanel")]
        [System.ComponentModel.Browsable(false)]
        public ItemsPanelTemplate ItemsPanel { get { return GetValue<ItemsPanelTemplate>(ListBoxEdit.ItemsPanelProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemsPanelProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsPanel")]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension ItemsPanel_Source { get { return GetSource_(ListBoxEdit.ItemsPanelProperty); } set { SetSource(ListBoxEdit.ItemsPanelProperty, value); } }
        /// <summary>
        /// ItemsSource is typed as object, so any value compiles here, including null or an object
        /// that is not a collection. GetValue&lt;object&gt; hands back whatever is stored without
        /// narrowing it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsSource")]
        [System.ComponentModel.Category(@"Common Properties")]
        public object ItemsSource { get { return GetValue<object>(ListBoxEdit.ItemsSourceProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsSource")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension ItemsSource_Source { get { return GetSource_(ListBoxEdit.ItemsSourceProperty); } set { SetSource(ListBoxEdit.ItemsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplate")]
        [System.ComponentModel.Browsable(false)]
        public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(ListBoxEdit.ItemTemplateProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplate")]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension ItemTemplate_Source { get { return GetSource_(ListBoxEdit.ItemTemplateProperty); } set { SetSource(ListBoxEdit.ItemTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplateSelector")]
        [System.ComponentModel.Browsable(false)]
        public DataTemplateSelector ItemTemplateSelector { get { return GetValue<DataTemplateSelector>(ListBoxEdit.ItemTemplateSelectorProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplateSelector")]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension ItemTemplateSelector_Source { get { return GetSource_(ListBoxEdit.ItemTemplateSelectorProperty); } set { SetSource(ListBoxEdit.ItemTemplateSelectorProperty, value); } }
        /// <summary>
        /// ScrollUnit is the WPF enum from System.Windows.Controls with members Item and Pixel. An
        /// integer cast to it outside those members would still compile and reach SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ScrollUnit")]
        public ScrollUnit ScrollUnit { get { return GetValue<ScrollUnit>(ListBoxEdit.ScrollUnitProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ScrollUnitProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ScrollUnit")]
        public MarkupExtension ScrollUnit_Source { get { return GetSource_(ListBoxEdit.ScrollUnitProperty); } set { SetSource(ListBoxEdit.ScrollUnitProperty, value); } }
        /// <summary>
        /// SelectedIndex is a plain int. For example, setting 2 hands the boxed value 2 to SetValue
        /// under ListBoxEdit.SelectedIndexProperty. Negative or out-of-range values are not
        /// rejected in this accessor.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedIndex")]
        [System.ComponentModel.Category(@"Common Properties")]
        public int SelectedIndex { get { return GetValue<int>(ListBoxEdit.SelectedIndexProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectedIndexProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedIndex")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension SelectedIndex_Source { get { return GetSource_(ListBoxEdit.SelectedIndexProperty); } set { SetSource(ListBoxEdit.SelectedIndexProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedItem")]
        [System.ComponentModel.Category(@"Common Properties")]
        public object SelectedItem { get { return GetValue<object>(ListBoxEdit.SelectedItemProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectedItemProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedItem")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension SelectedItem_Source { get { return GetSource_(ListBoxEdit.SelectedItemProperty); } set { SetSource(ListBoxEdit.SelectedItemProperty, value); } }
        /// <summary>
        /// SelectionMode is the WPF enum with Single, Multiple and Extended, stored like the other
        /// values through SetValue under ListBoxEdit.SelectionModeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectionMode")]
        [System.ComponentModel.Category(@"Common Properties")]
        public SelectionMode SelectionMode { get { return GetValue<SelectionMode>(ListBoxEdit.SelectionModeProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectionModeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectionMode")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension SelectionMode_Source { get { return GetSource_(ListBoxEdit.SelectionModeProperty); } set { SetSource(ListBoxEdit.SelectionModeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectItemWithNullValue")]
        public bool SelectItemWithNullValue { get { return GetValue<bool>(ListBoxEdit.SelectItemWithNullValueProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectItemWithNullValueProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectItemWithNullValue")]
        public MarkupExtension SelectItemWithNullValue_Source { get { return GetSource_(ListBoxEdit.SelectItemWithNullValueProperty); } set { SetSource(ListBoxEdit.SelectItemWithNullValueProperty, value); } }
        /// <summary>
        /// ShowCustomItems is bool?, so the style can hold true, false or null.
        /// GetValue&lt;bool?&gt; keeps a stored null distinct from false.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowCustomItems")]
        public bool? ShowCustomItems { get { return GetValue<bool?>(ListBoxEdit.ShowCustomItemsProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ShowCustomItemsProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowCustomItems")]
        public MarkupExtension ShowCustomItems_Source { get { return GetSource_(ListBoxEdit.ShowCustomItemsProperty); } set { SetSource(ListBoxEdit.ShowCustomItemsProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowWaitIndicator")]
        public bool ShowWaitIndicator { get { return GetValue<bool>(ListBoxEdit.ShowWaitIndicatorProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ShowWaitIndicatorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowWaitIndicator")]
        public MarkupExtension ShowWaitIndicator_Source { get { return GetSource_(ListBoxEdit.ShowWaitIndicatorProperty); } set { SetSource(ListBoxEdit.ShowWaitIndicatorProperty, value); } }
        /// <summary>
        /// ValueMember mirrors DisplayMember: a string passed unchanged to SetValue and listed
        /// under Common Properties with its _Source twin.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ValueMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public string ValueMember { get { return GetValue<string>(ListBoxEdit.ValueMemberProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ValueMemberProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ValueMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public MarkupExtension ValueMember_Source { get { return GetSource_(ListBoxEdit.ValueMemberProperty); } set { SetSource(ListBoxEdit.ValueMemberProperty, value); } }
        /// <summary>
        /// The event keeps no delegate list of its own. Add and remove go straight to AddHandler
        /// and RemoveHandler with ListBoxEdit.SelectedIndexChangedEvent. Category Action places it
        /// apart from the property groups used above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedIndexChanged")]
        [System.ComponentModel.Category(@"Action")]
        public event RoutedEventHandler SelectedIndexChanged { add { AddHandler(ListBoxEdit.SelectedIndexChangedEvent, value); } remove { RemoveHandler(ListBoxEdit.SelectedIndexChangedEvent, value); } }
    }
}
