/*
 * Exposes a fixed set of GridControl dependency properties as typed CLR properties on a class
 * derived from GridDataControlBaseTriggerExtension. No property keeps a field of its own. Each
 * getter passes the matching GridControl dependency property and the GridControl type to the
 * inherited generic GetValue. Each setter passes the same dependency property and the new value to
 * the inherited SetValue. No property here reads another, so they can be set in any order.
 */
using System;
using System.ComponentModel;
using System.Xaml;
using System.Windows;
using System.Windows.Markup;
using System.Collections;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles
{
    /// <summary>
    /// Every wrapper follows one pattern, so adding one means a new property whose declared type
    /// matches both the GetValue type argument and the dependency property's value type.
    /// </summary>
    public class GridControlTriggerExtension : GridDataControlBaseTriggerExtension
    {
        /// <summary>
        /// In every property of this class, the attribute's string equals the property's own name
        /// and the name of the GridControl dependency property it wraps, so a rename has to change
        /// all three together.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "AllowCollectionView")]
        public bool AllowCollectionView
        {
            // The type argument System.Boolean is the same type as the declared bool, so the
            // result returns without a cast, and typeof(GridControl) names the owner of the
            // property being read.
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.AllowCollectionViewProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.AllowCollectionViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "AllowLiveDataShaping")]
        [Category("Options Behavior")]
        public Nullable<System.Boolean> AllowLiveDataShaping
        {
            // The getter asks GetValue for Nullable<bool>, matching the declared type. Null is
            // therefore a value this wrapper can return and accept, unlike the plain bool wrappers
            // around it.
            get { return GetValue<Nullable<System.Boolean>>(DevExpress.Xpf.Grid.GridControl.AllowLiveDataShapingProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.AllowLiveDataShapingProperty, value); }
        }
        [Category("Options Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "AllowRecursiveSelectionForCollapsedGroups")]
        public bool AllowRecursiveSelectionForCollapsedGroups
        {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty, value); }
        }
        [Category("Options Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "AutoExpandAllGroups")]
        public bool AutoExpandAllGroups
        {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.AutoExpandAllGroupsProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.AutoExpandAllGroupsProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides this wrapper from designers, and EditorBrowsableState.Never hides
        /// it from editor completion. Obsolete without the error flag makes any use a compiler
        /// warning pointing to ItemsSource, not a build failure.
        /// </summary>
        [Category("Data")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "DataSource")]
        [Obsolete("Instead use the ItemsSource property. For detailed information, see the list of breaking changes in DXperience v2011 vol 1.")]
        public object DataSource
        {
            // Typed as object, so any value passes through to DataSourceProperty unchecked here.
            get { return GetValue<System.Object>(DevExpress.Xpf.Grid.GridControl.DataSourceProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.DataSourceProperty, value); }
        }
        [Category("Master-Detail")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "DetailDescriptor")]
        public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor
        {
            // Declared as the base type DetailDescriptorBase, so any descriptor derived from it
            // can be assigned.
            get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(DevExpress.Xpf.Grid.GridControl.DetailDescriptorProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.DetailDescriptorProperty, value); }
        }
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "GroupSummaryGeneratorTemplate")]
        public DataTemplate GroupSummaryGeneratorTemplate
        {
            // Reads the wrapped DataTemplate through the same inherited GetValue pattern. The
            // Category string above carries a trailing space and differs from the other category
            // names.
            get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.GridControl.GroupSummaryGeneratorTemplateProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.GroupSummaryGeneratorTemplateProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "GroupSummarySource")]
        public IEnumerable GroupSummarySource
        {
            // Uses the non-generic IEnumerable, so any sequence type fits without a conversion.
            get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Grid.GridControl.GroupSummarySourceProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.GroupSummarySourceProperty, value); }
        }
        [Category("Options Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "IsRecursiveExpand")]
        public bool IsRecursiveExpand
        {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.IsRecursiveExpandProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.IsRecursiveExpandProperty, value); }
        }
        [Category("Options Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "OptimizeSummaryCalculation")]
        public bool OptimizeSummaryCalculation
        {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.OptimizeSummaryCalculationProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.OptimizeSummaryCalculationProperty, value); }
        }
        [Category("View")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "View")]
        public DevExpress.Xpf.Grid.DataViewBase View
        {
            // Declared as DataViewBase, so any view type derived from it can be stored through
            // this wrapper.
            get { return GetValue<DevExpress.Xpf.Grid.DataViewBase>(DevExpress.Xpf.Grid.GridControl.ViewProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.ViewProperty, value); }
        }
        /// <summary>
        /// This wrapper and the rest below carry no Category attribute. Each still has a setter
        /// that forwards to SetValue like the properties above.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "ActualGroupCount")]
        public int ActualGroupCount
        {
            get { return GetValue<System.Int32>(DevExpress.Xpf.Grid.GridControl.ActualGroupCountProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.ActualGroupCountProperty, value); }
        }
        /// <summary>
        /// Hidden from designers and editor completion the same way as DataSource, but not marked
        /// obsolete, so using it raises no warning.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "BandsLayout")]
        public DevExpress.Xpf.Grid.GridControlBandsLayout BandsLayout
        {
            get { return GetValue<DevExpress.Xpf.Grid.GridControlBandsLayout>(DevExpress.Xpf.Grid.GridControl.BandsLayoutProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.BandsLayoutProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "IsAnyDetailGrouped")]
        public bool IsAnyDetailGrouped
        {
            // Follows the bool pattern. The value is read and written only through
            // IsAnyDetailGroupedProperty on GridControl.
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.IsAnyDetailGroupedProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.IsAnyDetailGroupedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "IsAsyncOperationInProgress")]
        public bool IsAsyncOperationInProgress
        {
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.IsAsyncOperationInProgressProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.IsAsyncOperationInProgressProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.GridControl), "IsGrouped")]
        public bool IsGrouped
        {
            // The last wrapper follows the same bool pattern. A new property appended after it
            // must follow the same pattern.
            get { return GetValue<System.Boolean>(DevExpress.Xpf.Grid.GridControl.IsGroupedProperty, typeof(DevExpress.Xpf.Grid.GridControl)); }
            set { SetValue(DevExpress.Xpf.Grid.GridControl.IsGroupedProperty, value); }
        }
        
    }
}
