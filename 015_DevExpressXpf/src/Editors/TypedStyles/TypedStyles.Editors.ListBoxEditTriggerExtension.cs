/*
 * Exposes ListBoxEdit dependency properties as typed members of a trigger extension derived from
 * BaseEditTriggerExtension. Each getter hands the property key and typeof(ListBoxEdit) to
 * GetValue<T>, and each setter hands the key and the value to SetValue. The members repeat the
 * property names of ListBoxEditStyle with the same description, category and browsable attributes.
 * Unlike that class, there are no _Source twins taking a MarkupExtension and no event, so every
 * value here is given as a literal of its declared type. IsAsyncOperationInProgress and
 * SelectedItems are added, which ListBoxEditStyle does not offer.
 */
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Unlike ListBoxEditStyle, this class does not override GetTargetType. ListBoxEdit appears
    /// here only in the typeof argument of each GetValue call and in each description attribute.
    /// </summary>
    public class ListBoxEditTriggerExtension : BaseEditTriggerExtension {
        /// <summary>
        /// The string in each description attribute must match the property name. As in
        /// ListBoxEditStyle, the compiler does not check it, so a rename needs both places updated
        /// by hand.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowCollectionView")]
        [System.ComponentModel.Category(@"Behavior")]
        public bool AllowCollectionView { get { return GetValue<bool>(ListBoxEdit.AllowCollectionViewProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowCollectionViewProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowItemHighlighting")]
        public bool AllowItemHighlighting { get { return GetValue<bool>(ListBoxEdit.AllowItemHighlightingProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowItemHighlightingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowLiveDataShaping")]
        public bool AllowLiveDataShaping { get { return GetValue<bool>(ListBoxEdit.AllowLiveDataShapingProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowLiveDataShapingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "AllowRejectUnknownValues")]
        public bool AllowRejectUnknownValues { get { return GetValue<bool>(ListBoxEdit.AllowRejectUnknownValuesProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.AllowRejectUnknownValuesProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "DisplayMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public string DisplayMember { get { return GetValue<string>(ListBoxEdit.DisplayMemberProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.DisplayMemberProperty, value); } }
        /// <summary>
        /// FilterCriteria keeps Browsable(false) here as in the style class. It stays out of
        /// designer grids but can still be set from XAML or code, and null passes straight to
        /// SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "FilterCriteria")]
        [System.ComponentModel.Browsable(false)]
        public CriteriaOperator FilterCriteria { get { return GetValue<CriteriaOperator>(ListBoxEdit.FilterCriteriaProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.FilterCriteriaProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IncrementalSearch")]
        public bool IncrementalSearch { get { return GetValue<bool>(ListBoxEdit.IncrementalSearchProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.IncrementalSearchProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IsSynchronizedWithCurrentItem")]
        [System.ComponentModel.Category(@"Behavior")]
        public bool IsSynchronizedWithCurrentItem { get { return GetValue<bool>(ListBoxEdit.IsSynchronizedWithCurrentItemProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.IsSynchronizedWithCurrentItemProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemContainerStyle")]
        [System.ComponentModel.Browsable(false)]
        public Style ItemContainerStyle { get { return GetValue<Style>(ListBoxEdit.ItemContainerStyleProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemContainerStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsPanel")]
        [System.ComponentModel.Browsable(false)]
        public ItemsPanelTemplate ItemsPanel { get { return GetValue<ItemsPanelTemplate>(ListBoxEdit.ItemsPanelProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemsPanelProperty, value); } }
        /// <summary>
        /// ItemsSource is typed as object, so a trigger can carry any value, including null, for
        /// ListBoxEdit.ItemsSourceProperty without a narrower cast.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemsSource")]
        [System.ComponentModel.Category(@"Common Properties")]
        public object ItemsSource { get { return GetValue<object>(ListBoxEdit.ItemsSourceProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplate")]
        [System.ComponentModel.Browsable(false)]
        public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(ListBoxEdit.ItemTemplateProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ItemTemplateSelector")]
        [System.ComponentModel.Browsable(false)]
        public DataTemplateSelector ItemTemplateSelector { get { return GetValue<DataTemplateSelector>(ListBoxEdit.ItemTemplateSelectorProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ItemTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ScrollUnit")]
        public ScrollUnit ScrollUnit { get { return GetValue<ScrollUnit>(ListBoxEdit.ScrollUnitProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ScrollUnitProperty, value); } }
        /// <summary>
        /// SelectedIndex takes a plain int. A trigger written with SelectedIndex set to 0 passes
        /// the boxed 0 under ListBoxEdit.SelectedIndexProperty, and this accessor does no range
        /// check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedIndex")]
        [System.ComponentModel.Category(@"Common Properties")]
        public int SelectedIndex { get { return GetValue<int>(ListBoxEdit.SelectedIndexProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectedIndexProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedItem")]
        [System.ComponentModel.Category(@"Common Properties")]
        public object SelectedItem { get { return GetValue<object>(ListBoxEdit.SelectedItemProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectedItemProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectionMode")]
        [System.ComponentModel.Category(@"Common Properties")]
        public SelectionMode SelectionMode { get { return GetValue<SelectionMode>(ListBoxEdit.SelectionModeProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectionModeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectItemWithNullValue")]
        public bool SelectItemWithNullValue { get { return GetValue<bool>(ListBoxEdit.SelectItemWithNullValueProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectItemWithNullValueProperty, value); } }
        /// <summary>
        /// Being bool?, ShowCustomItems lets a trigger hold null as a value distinct from false,
        /// and GetValue&lt;bool?&gt; reads it back that way.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowCustomItems")]
        public bool? ShowCustomItems { get { return GetValue<bool?>(ListBoxEdit.ShowCustomItemsProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ShowCustomItemsProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ShowWaitIndicator")]
        public bool ShowWaitIndicator { get { return GetValue<bool>(ListBoxEdit.ShowWaitIndicatorProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ShowWaitIndicatorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "ValueMember")]
        [System.ComponentModel.Category(@"Common Properties")]
        public string ValueMember { get { return GetValue<string>(ListBoxEdit.ValueMemberProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.ValueMemberProperty, value); } }
        /// <summary>
        /// IsAsyncOperationInProgress is exposed on this trigger extension but not on
        /// ListBoxEditStyle. It has no Category attribute, so it falls into the designer's default
        /// grouping.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "IsAsyncOperationInProgress")]
        public bool IsAsyncOperationInProgress { get { return GetValue<bool>(ListBoxEdit.IsAsyncOperationInProgressProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.IsAsyncOperationInProgressProperty, value); } }
        /// <summary>
        /// SelectedItems is typed as ObservableCollection&lt;object&gt;, so only that concrete
        /// collection type compiles here; a List&lt;object&gt; or an array would be rejected. The
        /// setter passes the collection reference to SetValue under
        /// ListBoxEdit.SelectedItemsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ListBoxEdit), "SelectedItems")]
        [System.ComponentModel.Category(@"Common Properties")]
        public ObservableCollection<object> SelectedItems { get { return GetValue<ObservableCollection<object>>(ListBoxEdit.SelectedItemsProperty, typeof(ListBoxEdit)); } set { SetValue(ListBoxEdit.SelectedItemsProperty, value); } }
    }
}
