/*
 * Exposes the dependency properties and routed events of GridControl as typed members of a style
 * whose target type is GridControl. Each property appears twice. The value member's getter calls
 * GetValue with the GridControl identifier and owner type, and its setter calls SetValue. The
 * _Source member, of type MarkupExtension, goes through GetSource_ and SetSource under the same
 * identifier. Each event forwards its add and remove accessors to AddHandler and RemoveHandler
 * with the matching GridControl routed event identifier, so no delegate is stored in a field of
 * this class.
 */
using System;
using System.Collections;
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using Expression = System.Linq.Expressions.Expression;
using BindingExpression = System.Windows.Data.BindingExpression;
using MarkupExtension = System.Windows.Markup.MarkupExtension;
using DevExpress.Xpf.Grid;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class GridControlStyle : GridDataControlBaseStyle {
		/// <summary>
		/// Names GridControl as this style's target. Every accessor below passes
		/// typeof(GridControl) or a GridControl identifier, so these must stay in agreement with
		/// the returned type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(GridControl); }
		/// <summary>
		/// AllowCollectionView and its _Source pair carry no Category attribute, so they fall into
		/// a property grid's default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridControl), "AllowCollectionView")]
		public bool AllowCollectionView { get { return GetValue<bool>(GridControl.AllowCollectionViewProperty, typeof(GridControl)); } set { SetValue(GridControl.AllowCollectionViewProperty, value); } }
		[DXTypedStyleDescription(typeof(GridControl), "AllowCollectionView")]
		public System.Windows.Markup.MarkupExtension AllowCollectionView_Source { get { return GetSource_(GridControl.AllowCollectionViewProperty); } set { SetSource(GridControl.AllowCollectionViewProperty, value); } }
		/// <summary>
		/// AllowLiveDataShaping is bool?, so GetValue is asked for Nullable&lt;bool&gt;, and the
		/// property can hold null as well as true and false. Assigning null passes null on to
		/// SetValue.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AllowLiveDataShaping")]
		public System.Nullable<bool> AllowLiveDataShaping { get { return GetValue<System.Nullable<bool>>(GridControl.AllowLiveDataShapingProperty, typeof(GridControl)); } set { SetValue(GridControl.AllowLiveDataShapingProperty, value); } }
		/// <summary>
		/// Markup form of AllowLiveDataShaping. It writes to the same AllowLiveDataShapingProperty,
		/// through SetSource.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AllowLiveDataShaping")]
		public System.Windows.Markup.MarkupExtension AllowLiveDataShaping_Source { get { return GetSource_(GridControl.AllowLiveDataShapingProperty); } set { SetSource(GridControl.AllowLiveDataShapingProperty, value); } }
		/// <summary>
		/// A bool value member plus a MarkupExtension source under one identifier;
		/// AutoExpandAllGroups, IsRecursiveExpand and OptimizeSummaryCalculation below follow the
		/// same shape and category.
		/// </summary>
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AllowRecursiveSelectionForCollapsedGroups")]
		public bool AllowRecursiveSelectionForCollapsedGroups { get { return GetValue<bool>(GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty, typeof(GridControl)); } set { SetValue(GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AllowRecursiveSelectionForCollapsedGroups")]
		public System.Windows.Markup.MarkupExtension AllowRecursiveSelectionForCollapsedGroups_Source { get { return GetSource_(GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty); } set { SetSource(GridControl.AllowRecursiveSelectionForCollapsedGroupsProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AutoExpandAllGroups")]
		public bool AutoExpandAllGroups { get { return GetValue<bool>(GridControl.AutoExpandAllGroupsProperty, typeof(GridControl)); } set { SetValue(GridControl.AutoExpandAllGroupsProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "AutoExpandAllGroups")]
		public System.Windows.Markup.MarkupExtension AutoExpandAllGroups_Source { get { return GetSource_(GridControl.AutoExpandAllGroupsProperty); } set { SetSource(GridControl.AutoExpandAllGroupsProperty, value); } }
		/// <summary>
		/// DataSource is marked obsolete with the error flag false, so uses still compile, with a
		/// warning. EditorBrowsable(Never) and Browsable(false) keep it out of code completion and
		/// property grids, yet its accessors still forward to DataSourceProperty.
		/// </summary>
		[System.Obsolete("Instead use the ItemsSource property. For detailed information, see the list of breaking changes in DXperience v2011 vol 1.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(GridControl), "DataSource")]
		public object DataSource { get { return GetValue<object>(GridControl.DataSourceProperty, typeof(GridControl)); } set { SetValue(GridControl.DataSourceProperty, value); } }
		/// <summary>
		/// The _Source twin repeats all four attributes, so the markup path is flagged and hidden
		/// in the same way as the value path.
		/// </summary>
		[System.Obsolete("Instead use the ItemsSource property. For detailed information, see the list of breaking changes in DXperience v2011 vol 1.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Category("Data")]
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(GridControl), "DataSource")]
		public System.Windows.Markup.MarkupExtension DataSource_Source { get { return GetSource_(GridControl.DataSourceProperty); } set { SetSource(GridControl.DataSourceProperty, value); } }
		/// <summary>
		/// DetailDescriptor is typed as DetailDescriptorBase, so an instance of any class derived
		/// from it can be assigned, and the getter hands it back as that base type.
		/// </summary>
		[System.ComponentModel.Category("Master-Detail")]
		[DXTypedStyleDescription(typeof(GridControl), "DetailDescriptor")]
		public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor { get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(GridControl.DetailDescriptorProperty, typeof(GridControl)); } set { SetValue(GridControl.DetailDescriptorProperty, value); } }
		[System.ComponentModel.Category("Master-Detail")]
		[DXTypedStyleDescription(typeof(GridControl), "DetailDescriptor")]
		public System.Windows.Markup.MarkupExtension DetailDescriptor_Source { get { return GetSource_(GridControl.DetailDescriptorProperty); } set { SetSource(GridControl.DetailDescriptorProperty, value); } }
		/// <summary>
		/// The summary template is a DataTemplate, while GroupSummarySource below is a non-generic
		/// IEnumerable, the reason System.Collections is imported. Each has its own value and
		/// _Source pair.
		/// </summary>
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupSummaryGeneratorTemplate")]
		public System.Windows.DataTemplate GroupSummaryGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(GridControl.GroupSummaryGeneratorTemplateProperty, typeof(GridControl)); } set { SetValue(GridControl.GroupSummaryGeneratorTemplateProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupSummaryGeneratorTemplate")]
		public System.Windows.Markup.MarkupExtension GroupSummaryGeneratorTemplate_Source { get { return GetSource_(GridControl.GroupSummaryGeneratorTemplateProperty); } set { SetSource(GridControl.GroupSummaryGeneratorTemplateProperty, value); } }
		/// <summary>
		/// Because the type is plain IEnumerable, any collection can be assigned; the getter
		/// returns it as IEnumerable, so callers cast if they need a richer type.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupSummarySource")]
		public System.Collections.IEnumerable GroupSummarySource { get { return GetValue<System.Collections.IEnumerable>(GridControl.GroupSummarySourceProperty, typeof(GridControl)); } set { SetValue(GridControl.GroupSummarySourceProperty, value); } }
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupSummarySource")]
		public System.Windows.Markup.MarkupExtension GroupSummarySource_Source { get { return GetSource_(GridControl.GroupSummarySourceProperty); } set { SetSource(GridControl.GroupSummarySourceProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "IsRecursiveExpand")]
		public bool IsRecursiveExpand { get { return GetValue<bool>(GridControl.IsRecursiveExpandProperty, typeof(GridControl)); } set { SetValue(GridControl.IsRecursiveExpandProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "IsRecursiveExpand")]
		public System.Windows.Markup.MarkupExtension IsRecursiveExpand_Source { get { return GetSource_(GridControl.IsRecursiveExpandProperty); } set { SetSource(GridControl.IsRecursiveExpandProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "OptimizeSummaryCalculation")]
		public bool OptimizeSummaryCalculation { get { return GetValue<bool>(GridControl.OptimizeSummaryCalculationProperty, typeof(GridControl)); } set { SetValue(GridControl.OptimizeSummaryCalculationProperty, value); } }
		[System.ComponentModel.Category("Options Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "OptimizeSummaryCalculation")]
		public System.Windows.Markup.MarkupExtension OptimizeSummaryCalculation_Source { get { return GetSource_(GridControl.OptimizeSummaryCalculationProperty); } set { SetSource(GridControl.OptimizeSummaryCalculationProperty, value); } }
		/// <summary>
		/// View is typed as DataViewBase, so any view derived from it fits. Assigning one passes it
		/// to SetValue under GridControl.ViewProperty.
		/// </summary>
		[System.ComponentModel.Category("View")]
		[DXTypedStyleDescription(typeof(GridControl), "View")]
		public DevExpress.Xpf.Grid.DataViewBase View { get { return GetValue<DevExpress.Xpf.Grid.DataViewBase>(GridControl.ViewProperty, typeof(GridControl)); } set { SetValue(GridControl.ViewProperty, value); } }
		/// <summary>
		/// View_Source lets a markup extension supply the view in place of a direct instance; it
		/// shares ViewProperty with View.
		/// </summary>
		[System.ComponentModel.Category("View")]
		[DXTypedStyleDescription(typeof(GridControl), "View")]
		public System.Windows.Markup.MarkupExtension View_Source { get { return GetSource_(GridControl.ViewProperty); } set { SetSource(GridControl.ViewProperty, value); } }
		/// <summary>
		/// Add hands the handler and GridControl.AsyncOperationCompletedEvent to AddHandler, and
		/// remove hands the same pair to RemoveHandler. Every event below repeats this pattern with
		/// its own identifier.
		/// </summary>
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "AsyncOperationCompleted")]
		public event System.Windows.RoutedEventHandler AsyncOperationCompleted { add { AddHandler(GridControl.AsyncOperationCompletedEvent, value); } remove { RemoveHandler(GridControl.AsyncOperationCompletedEvent, value); } }
		/// <summary>
		/// AsyncOperationStarted pairs with AsyncOperationCompleted above; both use the plain
		/// RoutedEventHandler delegate.
		/// </summary>
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "AsyncOperationStarted")]
		public event System.Windows.RoutedEventHandler AsyncOperationStarted { add { AddHandler(GridControl.AsyncOperationStartedEvent, value); } remove { RemoveHandler(GridControl.AsyncOperationStartedEvent, value); } }
		/// <summary>
		/// CopyingToClipboard is declared with its own delegate type,
		/// CopyingToClipboardEventHandler, rather than RoutedEventHandler, and that type is what
		/// subscribers must match.
		/// </summary>
		[System.ComponentModel.Category("Options Copy")]
		[DXTypedStyleDescription(typeof(GridControl), "CopyingToClipboard")]
		public event DevExpress.Xpf.Grid.CopyingToClipboardEventHandler CopyingToClipboard { add { AddHandler(GridControl.CopyingToClipboardEvent, value); } remove { RemoveHandler(GridControl.CopyingToClipboardEvent, value); } }
		/// <summary>
		/// CustomGroupDisplayText is filed under Data rather than Events. Category only changes
		/// where a property grid lists it, not how the handler is forwarded.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(GridControl), "CustomGroupDisplayText")]
		public event DevExpress.Xpf.Grid.CustomGroupDisplayTextEventHandler CustomGroupDisplayText { add { AddHandler(GridControl.CustomGroupDisplayTextEvent, value); } remove { RemoveHandler(GridControl.CustomGroupDisplayTextEvent, value); } }
		/// <summary>
		/// EndGrouping and EndSorting, like StartGrouping and StartSorting at the end, are plain
		/// RoutedEventHandler events forwarded by identifier.
		/// </summary>
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "EndGrouping")]
		public event System.Windows.RoutedEventHandler EndGrouping { add { AddHandler(GridControl.EndGroupingEvent, value); } remove { RemoveHandler(GridControl.EndGroupingEvent, value); } }
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "EndSorting")]
		public event System.Windows.RoutedEventHandler EndSorting { add { AddHandler(GridControl.EndSortingEvent, value); } remove { RemoveHandler(GridControl.EndSortingEvent, value); } }
		/// <summary>
		/// Row events come in sets of four. The -ing forms (Collapsing, Expanding) take
		/// RowAllowEventHandler, the -ed forms take RowEventHandler, and each is bound to its own
		/// GridControl identifier.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupRowCollapsed")]
		public event DevExpress.Xpf.Grid.RowEventHandler GroupRowCollapsed { add { AddHandler(GridControl.GroupRowCollapsedEvent, value); } remove { RemoveHandler(GridControl.GroupRowCollapsedEvent, value); } }
		/// <summary>
		/// GroupRowCollapsing uses RowAllowEventHandler, the delegate shared by every -ing row
		/// event in this class.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupRowCollapsing")]
		public event DevExpress.Xpf.Grid.RowAllowEventHandler GroupRowCollapsing { add { AddHandler(GridControl.GroupRowCollapsingEvent, value); } remove { RemoveHandler(GridControl.GroupRowCollapsingEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupRowExpanded")]
		public event DevExpress.Xpf.Grid.RowEventHandler GroupRowExpanded { add { AddHandler(GridControl.GroupRowExpandedEvent, value); } remove { RemoveHandler(GridControl.GroupRowExpandedEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "GroupRowExpanding")]
		public event DevExpress.Xpf.Grid.RowAllowEventHandler GroupRowExpanding { add { AddHandler(GridControl.GroupRowExpandingEvent, value); } remove { RemoveHandler(GridControl.GroupRowExpandingEvent, value); } }
		/// <summary>
		/// The master row events mirror the group row ones: the same four verbs and the same split
		/// of delegate types, but distinct identifiers on GridControl.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "MasterRowCollapsed")]
		public event DevExpress.Xpf.Grid.RowEventHandler MasterRowCollapsed { add { AddHandler(GridControl.MasterRowCollapsedEvent, value); } remove { RemoveHandler(GridControl.MasterRowCollapsedEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "MasterRowCollapsing")]
		public event DevExpress.Xpf.Grid.RowAllowEventHandler MasterRowCollapsing { add { AddHandler(GridControl.MasterRowCollapsingEvent, value); } remove { RemoveHandler(GridControl.MasterRowCollapsingEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "MasterRowExpanded")]
		public event DevExpress.Xpf.Grid.RowEventHandler MasterRowExpanded { add { AddHandler(GridControl.MasterRowExpandedEvent, value); } remove { RemoveHandler(GridControl.MasterRowExpandedEvent, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(GridControl), "MasterRowExpanding")]
		public event DevExpress.Xpf.Grid.RowAllowEventHandler MasterRowExpanding { add { AddHandler(GridControl.MasterRowExpandingEvent, value); } remove { RemoveHandler(GridControl.MasterRowExpandingEvent, value); } }
		/// <summary>
		/// SelectionChanged takes GridSelectionChangedEventHandler and is filed under Options
		/// Selection, not Events.
		/// </summary>
		[System.ComponentModel.Category("Options Selection")]
		[DXTypedStyleDescription(typeof(GridControl), "SelectionChanged")]
		public event DevExpress.Xpf.Grid.GridSelectionChangedEventHandler SelectionChanged { add { AddHandler(GridControl.SelectionChangedEvent, value); } remove { RemoveHandler(GridControl.SelectionChangedEvent, value); } }
		/// <summary>
		/// StartGrouping and StartSorting complete the start and end pairs; they are forwarded
		/// exactly like EndGrouping and EndSorting above.
		/// </summary>
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "StartGrouping")]
		public event System.Windows.RoutedEventHandler StartGrouping { add { AddHandler(GridControl.StartGroupingEvent, value); } remove { RemoveHandler(GridControl.StartGroupingEvent, value); } }
		[System.ComponentModel.Category("Events")]
		[DXTypedStyleDescription(typeof(GridControl), "StartSorting")]
		public event System.Windows.RoutedEventHandler StartSorting { add { AddHandler(GridControl.StartSortingEvent, value); } remove { RemoveHandler(GridControl.StartSortingEvent, value); } }
	}
}
