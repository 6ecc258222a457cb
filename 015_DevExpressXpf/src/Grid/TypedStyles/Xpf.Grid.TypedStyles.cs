/*
 * Exposes grid control dependency properties as strongly typed CLR properties on trigger extension
 * classes, and ties typed style classes to the control types they target. Each property on
 * DataControlBaseTriggerExtension forwards its getter to the generic GetValue helper and its
 * setter to SetValue. Both are keyed by the matching static dependency property on
 * DataControlBase, and the classes declare no fields. Style classes only override GetTargetType to
 * report which control type they apply to. The Grid and DataPresenter classes extend this pattern
 * through inheritance, so derived trigger extensions reuse their base property set unchanged.
 */
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Grid;
using System.Windows.Controls;
using System;
using System.Collections;
using System.Xaml;
using System.Windows;
using System.ComponentModel;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
    #region DataControlBase
    /// <summary>
    /// Derives from ControlTriggerExtension and adds one wrapper per DataControlBase dependency
    /// property. Trigger conditions in markup can then name the property with a compile-time type
    /// instead of a DependencyProperty reference. No constructor or field is declared; all values
    /// pass through the inherited GetValue and SetValue members. To wrap another property, copy a
    /// block and change several things together: the dependency property field in both accessors,
    /// the GetValue type argument, the property type and the DXTypedStyleDescription name. Each of
    /// these is written separately, so nothing here keeps them in step.
    /// </summary>
    public class DataControlBaseTriggerExtension : ControlTriggerExtension {
        #region Properties
        /// <summary>
        /// DXTypedStyleDescription pairs each wrapper with typeof(DataControlBase) and a name
        /// string; in every block here that string equals the property name. Category groups the
        /// entry in a designer property grid by the exact string given, so entries meant to share a
        /// group must use identical text.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "AllowColumnMRUFilterList"), Category("Options Filter")]
        public Boolean AllowColumnMRUFilterList {
            // Passes both the dependency property and typeof(DataControlBase) to the generic
            // GetValue extension, which returns the value typed as Boolean. The type argument has
            // to be the property's own type, or the getter would not compile without a cast.
            get { return this.GetValue<Boolean>(DataControlBase.AllowColumnMRUFilterListProperty, typeof(DataControlBase)); }
            // Hands the value to the inherited SetValue under the same dependency property the
            // getter reads. Naming a different field here than in the getter would make the
            // wrapper read back something other than what was written.
            set { SetValue(DataControlBase.AllowColumnMRUFilterListProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "AllowInitiallyFocusedRow"), Category("Appearance ")]
        public Boolean AllowInitiallyFocusedRow {
            get { return this.GetValue<Boolean>(DataControlBase.AllowInitiallyFocusedRowProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.AllowInitiallyFocusedRowProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "AllowMRUFilterList"), Category("Options Filter")]
        public Boolean AllowMRUFilterList {
            get { return this.GetValue<Boolean>(DataControlBase.AllowMRUFilterListProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.AllowMRUFilterListProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "AllowUpdateTwoWayBoundPropertiesOnSynchronization"), Category("Options Layout")]
        public Boolean AllowUpdateTwoWayBoundPropertiesOnSynchronization {
            get { return this.GetValue<Boolean>(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "AutoGenerateColumns"), Category("Options Behavior")]
        public AutoGenerateColumnsMode AutoGenerateColumns {
            get { return this.GetValue<AutoGenerateColumnsMode>(DataControlBase.AutoGenerateColumnsProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.AutoGenerateColumnsProperty, value); }
        }
        /// <summary>
        /// Obsolete makes any compiled use of this member raise a warning pointing to
        /// AutoGenerateColumns. Browsable(false) and EditorBrowsable(Never) keep it out of property
        /// grids and IntelliSense. It still forwards to its own AutoPopulateColumnsProperty, not to
        /// AutoGenerateColumnsProperty.
        /// </summary>
        [Obsolete("Use the AutoGenerateColumns property instead"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DXTypedStyleDescription(typeof(DataControlBase), "AutoPopulateColumns")]
        public Boolean AutoPopulateColumns {
            get { return this.GetValue<Boolean>(DataControlBase.AutoPopulateColumnsProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.AutoPopulateColumnsProperty, value); }
        }
        /// <summary>
        /// Bands and columns each get three separate generator wrappers: a style, a template and a
        /// template selector. Each writes only its own dependency property key here, so setting one
        /// does not touch the other two.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorStyle"), Category("Appearance ")]
        public System.Windows.Style BandGeneratorStyle {
            get { return this.GetValue<System.Windows.Style>(DataControlBase.BandGeneratorStyleProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.BandGeneratorStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplate"), Category("Appearance ")]
        public DataTemplate BandGeneratorTemplate {
            get { return this.GetValue<DataTemplate>(DataControlBase.BandGeneratorTemplateProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.BandGeneratorTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplateSelector"), Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector BandGeneratorTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataControlBase.BandGeneratorTemplateSelectorProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.BandGeneratorTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// BandsSource, ColumnsSource and TotalSummarySource are typed as the non-generic
        /// IEnumerable, so any collection may be assigned. A null value is also passed to SetValue
        /// unchanged by the setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "BandsSource"), Category("Data")]
        public IEnumerable BandsSource {
            get { return this.GetValue<IEnumerable>(DataControlBase.BandsSourceProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.BandsSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ClipboardCopyMode"), Category("Options Copy")]
        public ClipboardCopyMode ClipboardCopyMode {
            get { return this.GetValue<ClipboardCopyMode>(DataControlBase.ClipboardCopyModeProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ClipboardCopyModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorStyle"), Category("Appearance ")]
        public System.Windows.Style ColumnGeneratorStyle {
            get { return this.GetValue<System.Windows.Style>(DataControlBase.ColumnGeneratorStyleProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ColumnGeneratorStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplate"), Category("Appearance ")]
        public DataTemplate ColumnGeneratorTemplate {
            get { return this.GetValue<DataTemplate>(DataControlBase.ColumnGeneratorTemplateProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ColumnGeneratorTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplateSelector"), Category("Appearance ")]
        public System.Windows.Controls.DataTemplateSelector ColumnGeneratorTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DataControlBase.ColumnGeneratorTemplateSelectorProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ColumnGeneratorTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ColumnsSource"), Category("Data")]
        public IEnumerable ColumnsSource {
            get { return this.GetValue<IEnumerable>(DataControlBase.ColumnsSourceProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ColumnsSourceProperty, value); }
        }
        /// <summary>
        /// Typed as Object, so the getter's type argument is Object as well, and this wrapper
        /// converts nothing on read or write.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "CurrentCellValue"), Category("Data")]
        public Object CurrentCellValue {
            get { return this.GetValue<Object>(DataControlBase.CurrentCellValueProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.CurrentCellValueProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides CurrentColumn from property grids, but markup or code can still
        /// set it through this wrapper.
        /// </summary>
        [Browsable(false), DXTypedStyleDescription(typeof(DataControlBase), "CurrentColumn")]
        public ColumnBase CurrentColumn {
            get { return this.GetValue<ColumnBase>(DataControlBase.CurrentColumnProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.CurrentColumnProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "CurrentItem"), Category("Data")]
        public Object CurrentItem {
            get { return this.GetValue<Object>(DataControlBase.CurrentItemProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.CurrentItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "DefaultSorting"), Category("Data")]
        public String DefaultSorting {
            get { return this.GetValue<String>(DataControlBase.DefaultSortingProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DefaultSortingProperty, value); }
        }
        /// <summary>
        /// The DesignTime group wraps a System.Type, an Int32 row count and two Boolean flags. Like
        /// every wrapper here they only forward values; this code applies no range check to the row
        /// count.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataObjectType"), Category("Options DesignTime")]
        public System.Type DesignTimeDataObjectType {
            get { return this.GetValue<System.Type>(DataControlBase.DesignTimeDataObjectTypeProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DesignTimeDataObjectTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataSourceRowCount"), Category("Options DesignTime")]
        public Int32 DesignTimeDataSourceRowCount {
            get { return this.GetValue<Int32>(DataControlBase.DesignTimeDataSourceRowCountProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DesignTimeDataSourceRowCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeShowSampleData"), Category("Options DesignTime")]
        public Boolean DesignTimeShowSampleData {
            get { return this.GetValue<Boolean>(DataControlBase.DesignTimeShowSampleDataProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DesignTimeShowSampleDataProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeUseDistinctSampleValues"), Category("Options DesignTime")]
        public Boolean DesignTimeUseDistinctSampleValues {
            get { return this.GetValue<Boolean>(DataControlBase.DesignTimeUseDistinctSampleValuesProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DesignTimeUseDistinctSampleValuesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "DetectNestedPropertyChanges"), Category("Options Behavior")]
        public Boolean DetectNestedPropertyChanges {
            get { return this.GetValue<Boolean>(DataControlBase.DetectNestedPropertyChangesProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.DetectNestedPropertyChangesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "EnableSmartColumnsGeneration"), Category("Options Behavior")]
        public Boolean EnableSmartColumnsGeneration {
            get { return this.GetValue<Boolean>(DataControlBase.EnableSmartColumnsGenerationProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.EnableSmartColumnsGenerationProperty, value); }
        }
        /// <summary>
        /// FilterCriteria and FixedFilter hold CriteriaOperator objects and are hidden from
        /// property grids, while FilterString exposes a String through its own dependency property.
        /// Each wrapper writes only the key it names and does no conversion between the string and
        /// a criteria object.
        /// </summary>
        [Browsable(false), DXTypedStyleDescription(typeof(DataControlBase), "FilterCriteria"), Category("Data")]
        public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria {
            get { return this.GetValue<DevExpress.Data.Filtering.CriteriaOperator>(DataControlBase.FilterCriteriaProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.FilterCriteriaProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "FilterString"), Category("Data")]
        public String FilterString {
            get { return this.GetValue<String>(DataControlBase.FilterStringProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.FilterStringProperty, value); }
        }
        [Browsable(false), DXTypedStyleDescription(typeof(DataControlBase), "FixedFilter"), Category("Data")]
        public DevExpress.Data.Filtering.CriteriaOperator FixedFilter {
            get { return this.GetValue<DevExpress.Data.Filtering.CriteriaOperator>(DataControlBase.FixedFilterProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.FixedFilterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ImplyNullLikeEmptyStringWhenFiltering"), Category("Options Filter")]
        public Boolean ImplyNullLikeEmptyStringWhenFiltering {
            get { return this.GetValue<Boolean>(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "IsFilterEnabled"), Category("Options Filter")]
        public Boolean IsFilterEnabled {
            get { return this.GetValue<Boolean>(DataControlBase.IsFilterEnabledProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.IsFilterEnabledProperty, value); }
        }
        /// <summary>
        /// ItemsSource is typed as Object, unlike the IEnumerable band, column and summary sources,
        /// so this wrapper puts no type restriction on what is assigned.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "ItemsSource"), Category("Data")]
        public Object ItemsSource {
            get { return this.GetValue<Object>(DataControlBase.ItemsSourceProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ItemsSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "MRUColumnFilterListCount"), Category("Options Filter")]
        public int MRUColumnFilterListCount {
            get { return this.GetValue<int>(DataControlBase.MRUColumnFilterListCountProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.MRUColumnFilterListCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "MRUFilterListCount"), Category("Options Filter")]
        public int MRUFilterListCount {
            get { return this.GetValue<int>(DataControlBase.MRUFilterListCountProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.MRUFilterListCountProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "SelectedItem"), Category("Data")]
        public Object SelectedItem {
            get { return this.GetValue<Object>(DataControlBase.SelectedItemProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.SelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "SelectedItems"), Category("Options Selection")]
        public System.Collections.IList SelectedItems {
            get { return this.GetValue<System.Collections.IList>(DataControlBase.SelectedItemsProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.SelectedItemsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "SelectionMode"), Category("Options Selection")]
        public MultiSelectMode SelectionMode {
            get { return this.GetValue<MultiSelectMode>(DataControlBase.SelectionModeProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.SelectionModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInCheckedFilterPopup"), Category("Options Filter")]
        public Boolean ShowAllTableValuesInCheckedFilterPopup {
            get { return this.GetValue<Boolean>(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInFilterPopup"), Category("Options Filter")]
        public Boolean ShowAllTableValuesInFilterPopup {
            get { return this.GetValue<Boolean>(DataControlBase.ShowAllTableValuesInFilterPopupProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ShowAllTableValuesInFilterPopupProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ShowBorder"), Category("Appearance ")]
        public Boolean ShowBorder {
            get { return this.GetValue<Boolean>(DataControlBase.ShowBorderProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ShowBorderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ShowLoadingPanel"), Category("Appearance ")]
        public Boolean ShowLoadingPanel {
            get { return this.GetValue<Boolean>(DataControlBase.ShowLoadingPanelProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ShowLoadingPanelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "TotalSummaryGeneratorTemplate"), Category("Appearance ")]
        public DataTemplate TotalSummaryGeneratorTemplate {
            get { return this.GetValue<DataTemplate>(DataControlBase.TotalSummaryGeneratorTemplateProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.TotalSummaryGeneratorTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "TotalSummarySource"), Category("Data")]
        public IEnumerable TotalSummarySource {
            get { return this.GetValue<IEnumerable>(DataControlBase.TotalSummarySourceProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.TotalSummarySourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "UseFieldNameForSerialization"), Category("Options Layout")]
        public Boolean UseFieldNameForSerialization {
            get { return this.GetValue<Boolean>(DataControlBase.UseFieldNameForSerializationProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.UseFieldNameForSerializationProperty, value); }
        }
        /// <summary>
        /// ActiveView, CurrentView, CurrentViewChangedListener and OwnerDetailDescriptor carry no
        /// Category attribute, so a property grid that groups by category shows them in its default
        /// group.
        /// </summary>
        [DXTypedStyleDescription(typeof(DataControlBase), "ActiveView")]
        public DataViewBase ActiveView {
            get { return this.GetValue<DataViewBase>(DataControlBase.ActiveViewProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ActiveViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "CurrentView")]
        public DataViewBase CurrentView {
            get { return this.GetValue<DataViewBase>(DataControlBase.CurrentViewProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.CurrentViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "CurrentViewChangedListener")]
        public INotifyCurrentViewChanged CurrentViewChangedListener {
            get { return this.GetValue<INotifyCurrentViewChanged>(DataControlBase.CurrentViewChangedListenerProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.CurrentViewChangedListenerProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "ActiveFilterInfo"), Browsable(false)]
        public DevExpress.Xpf.Core.CriteriaOperatorInfo ActiveFilterInfo {
            get { return this.GetValue<DevExpress.Xpf.Core.CriteriaOperatorInfo>(DataControlBase.ActiveFilterInfoProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.ActiveFilterInfoProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DataControlBase), "OwnerDetailDescriptor")]
        public DetailDescriptorBase OwnerDetailDescriptor {
            get { return this.GetValue<DetailDescriptorBase>(DataControlBase.OwnerDetailDescriptorProperty, typeof(DataControlBase)); }
            set { SetValue(DataControlBase.OwnerDetailDescriptorProperty, value); }
        }
        #endregion
    }
    #endregion
    #region GridDataControlBase
    /// <summary>
    /// Typed style whose only change from DataControlBaseStyle is the target type it reports; any
    /// other members it offers come from that base class.
    /// </summary>
    public class GridDataControlBaseStyle : DataControlBaseStyle {
        /// <summary>
        /// Overriding GetTargetType makes this style report GridDataControlBase as its target.
        /// Without this override, the value inherited from DataControlBaseStyle would be reported
        /// instead.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(GridDataControlBase);
        }
    }
    #endregion
    #region GridDataControlBase
    /// <summary>
    /// Adds no members. Every wrapper it exposes is inherited and still passes
    /// typeof(DataControlBase) with the DataControlBase dependency property fields, so triggers
    /// built from it use the same keys as the base class.
    /// </summary>
    public class GridDataControlBaseTriggerExtension : DataControlBaseTriggerExtension {
    }
    #endregion
}

namespace DevExpress.Xpf.Grid.TypedStyles {
    #region DataPresenterBase
    /// <summary>
    /// Typed style for DataPresenterBase, built on ContentControlStyle; it declares nothing beyond
    /// the target type.
    /// </summary>
    public class DataPresenterBaseStyle : ContentControlStyle {
        /// <summary>
        /// Returning typeof(DataPresenterBase) here replaces the target type ContentControlStyle
        /// would otherwise report.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DataPresenterBase);
        }
    }
    #endregion
    #region DataPresenterBase
    /// <summary>
    /// Inherits the trigger wrappers of ContentControlTriggerExtension unchanged, so triggers aimed
    /// at DataPresenterBase get only the properties that class already defines.
    /// </summary>
    public class DataPresenterBaseTriggerExtension : ContentControlTriggerExtension {
    }
    #endregion
}
