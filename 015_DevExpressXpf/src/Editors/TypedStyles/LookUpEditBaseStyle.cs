/*
 * Exposes a LookUpEditBase editor's settings as strongly typed CLR properties and events on a
 * style object, so a style can set them with ordinary property syntax. Each editor dependency
 * property shows up twice. The value property's getter calls the inherited GetValue<T> with the
 * editor's static property key and typeof(LookUpEditBase), and its setter calls SetValue. A
 * matching _Source property passes a MarkupExtension through GetSource_ and SetSource under that
 * same key. The three events hand handler registration to the routed event keys on LookUpEditBase
 * through AddHandler and RemoveHandler. No fields are declared, so every value and handler goes
 * through inherited members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	/// <summary>
	/// Adds the look-up editor's own properties and events on top of whatever PopupBaseEditStyle
	/// declares; each member here is a thin pass-through with no logic of its own.
	/// </summary>
	public class LookUpEditBaseStyle : PopupBaseEditStyle{
		/// <summary>
		/// Names the control type this style describes. Every getter below also passes
		/// typeof(LookUpEditBase) to GetValue, so changing the target type here would also mean
		/// changing those calls to keep them naming the same owner.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(LookUpEditBase);
		}

		/// <summary>
		/// The nameof argument ties the description attribute to the editor member at compile time.
		/// Renaming that member on LookUpEditBase then fails the build here instead of leaving a
		/// stale string behind.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AddNewButtonPlacement))]
		[System.ComponentModel.Category("Behavior")]
		public EditorPlacement? AddNewButtonPlacement
		{
			// Because the type argument is EditorPlacement?, the getter's result can be null as
			// well as an enum member, and code reading the style has to allow for that.
			get { return GetValue<EditorPlacement?>(LookUpEditBase.AddNewButtonPlacementProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AddNewButtonPlacementProperty, value); }
		}

		/// <summary>
		/// Companion to the value property above, keyed by the same AddNewButtonPlacementProperty,
		/// so both address one editor property. Here the value is supplied as a MarkupExtension,
		/// such as a binding or resource reference, rather than a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AddNewButtonPlacement))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AddNewButtonPlacement_Source
		{
			// GetSource_ takes only the property key, with no owner type or type argument, because
			// this property's declared type is MarkupExtension whatever the editor property's own
			// type is.
			get { return GetSource_(LookUpEditBase.AddNewButtonPlacementProperty); }
			set { SetSource(LookUpEditBase.AddNewButtonPlacementProperty, value); }
		}
		/// <summary>
		/// Category("Behavior") puts the property with the behavior settings in a property grid;
		/// the _Source twin repeats the same category so the pair is listed together.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowCollectionView))]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowCollectionView
		{
			// Getter and setter use the same AllowCollectionViewProperty key. A getter paired with
			// a different key than its setter would read something other than what was written.
			get { return GetValue<bool>(LookUpEditBase.AllowCollectionViewProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AllowCollectionViewProperty, value); }
		}

		/// <summary>
		/// Same key as AllowCollectionView above, so a markup source and a literal both target one
		/// editor property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowCollectionView))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AllowCollectionView_Source
		{
			get { return GetSource_(LookUpEditBase.AllowCollectionViewProperty); }
			set { SetSource(LookUpEditBase.AllowCollectionViewProperty, value); }
		}
		/// <summary>
		/// Has no Category attribute, unlike most of its neighbours, so property grids show it
		/// under their default category. AllowLiveDataShaping and AllowRejectUnknownValues below
		/// are the same.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowItemHighlighting))]
		public bool AllowItemHighlighting
		{
			get { return GetValue<bool>(LookUpEditBase.AllowItemHighlightingProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AllowItemHighlightingProperty, value); }
		}

		/// <summary>
		/// Left without a category to match its value property, so the two stay in the same group.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowItemHighlighting))]
		public System.Windows.Markup.MarkupExtension AllowItemHighlighting_Source
		{
			get { return GetSource_(LookUpEditBase.AllowItemHighlightingProperty); }
			set { SetSource(LookUpEditBase.AllowItemHighlightingProperty, value); }
		}
		/// <summary>
		/// Plain bool, so the getter can only give true or false; compare IncrementalFiltering,
		/// whose bool? type also allows null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowLiveDataShaping))]
		public bool AllowLiveDataShaping
		{
			get { return GetValue<bool>(LookUpEditBase.AllowLiveDataShapingProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AllowLiveDataShapingProperty, value); }
		}

		/// <summary>
		/// Markup source for AllowLiveDataShapingProperty; it uses the same key the value property
		/// reads and writes.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowLiveDataShaping))]
		public System.Windows.Markup.MarkupExtension AllowLiveDataShaping_Source
		{
			get { return GetSource_(LookUpEditBase.AllowLiveDataShapingProperty); }
			set { SetSource(LookUpEditBase.AllowLiveDataShapingProperty, value); }
		}
		/// <summary>
		/// No category attribute; GetValue&lt;bool&gt; gives a two-state result.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowRejectUnknownValues))]
		public bool AllowRejectUnknownValues
		{
			get { return GetValue<bool>(LookUpEditBase.AllowRejectUnknownValuesProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AllowRejectUnknownValuesProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of AllowRejectUnknownValues under the same property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AllowRejectUnknownValues))]
		public System.Windows.Markup.MarkupExtension AllowRejectUnknownValues_Source
		{
			get { return GetSource_(LookUpEditBase.AllowRejectUnknownValuesProperty); }
			set { SetSource(LookUpEditBase.AllowRejectUnknownValuesProperty, value); }
		}
		/// <summary>
		/// Back in the Behavior category; the pattern matches the earlier pairs, with only the key
		/// and name changed.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ApplyItemTemplateToSelectedItem))]
		[System.ComponentModel.Category("Behavior")]
		public bool ApplyItemTemplateToSelectedItem
		{
			get { return GetValue<bool>(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty, value); }
		}

		/// <summary>
		/// Source form of ApplyItemTemplateToSelectedItem, keyed by the same dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ApplyItemTemplateToSelectedItem))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ApplyItemTemplateToSelectedItem_Source
		{
			get { return GetSource_(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty); }
			set { SetSource(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty, value); }
		}
		/// <summary>
		/// No category attribute; reads and writes go through
		/// AssignNullValueOnClearingEditTextProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AssignNullValueOnClearingEditText))]
		public bool AssignNullValueOnClearingEditText
		{
			get { return GetValue<bool>(LookUpEditBase.AssignNullValueOnClearingEditTextProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AssignNullValueOnClearingEditTextProperty, value); }
		}

		/// <summary>
		/// Markup-source twin; it shares the key, so both members target one editor property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AssignNullValueOnClearingEditText))]
		public System.Windows.Markup.MarkupExtension AssignNullValueOnClearingEditText_Source
		{
			get { return GetSource_(LookUpEditBase.AssignNullValueOnClearingEditTextProperty); }
			set { SetSource(LookUpEditBase.AssignNullValueOnClearingEditTextProperty, value); }
		}
		/// <summary>
		/// Behavior category; getter and setter both use AutoCompleteProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AutoComplete))]
		[System.ComponentModel.Category("Behavior")]
		public bool AutoComplete
		{
			get { return GetValue<bool>(LookUpEditBase.AutoCompleteProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.AutoCompleteProperty, value); }
		}

		/// <summary>
		/// Lets AutoComplete come from a MarkupExtension instead of a literal bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.AutoComplete))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AutoComplete_Source
		{
			get { return GetSource_(LookUpEditBase.AutoCompleteProperty); }
			set { SetSource(LookUpEditBase.AutoCompleteProperty, value); }
		}
		/// <summary>
		/// Behavior category, plain bool pair keyed by ClearSelectionOnBackspaceProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ClearSelectionOnBackspace))]
		[System.ComponentModel.Category("Behavior")]
		public bool ClearSelectionOnBackspace
		{
			get { return GetValue<bool>(LookUpEditBase.ClearSelectionOnBackspaceProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ClearSelectionOnBackspaceProperty, value); }
		}

		/// <summary>
		/// Source twin for ClearSelectionOnBackspace.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ClearSelectionOnBackspace))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ClearSelectionOnBackspace_Source
		{
			get { return GetSource_(LookUpEditBase.ClearSelectionOnBackspaceProperty); }
			set { SetSource(LookUpEditBase.ClearSelectionOnBackspaceProperty, value); }
		}

		/// <summary>
		/// Grouped under "Common Properties" with ItemsSource, SelectedIndex, SelectedItem and
		/// ValueMember. Because string is a reference type, the getter can return null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.DisplayMember))]
		[System.ComponentModel.Category("Common Properties")]
		public string DisplayMember
		{
			get { return GetValue<string>(LookUpEditBase.DisplayMemberProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.DisplayMemberProperty, value); }
		}

		/// <summary>
		/// Markup source for DisplayMember; it sits in the same "Common Properties" group as its
		/// value property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.DisplayMember))]
		[System.ComponentModel.Category("Common Properties")]
		public System.Windows.Markup.MarkupExtension DisplayMember_Source
		{
			get { return GetSource_(LookUpEditBase.DisplayMemberProperty); }
			set { SetSource(LookUpEditBase.DisplayMemberProperty, value); }
		}
		/// <summary>
		/// The nullable enum type lets the getter return null as well as a FilterCondition member.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FilterCondition))]
		[System.ComponentModel.Category("Behavior")]
		public FilterCondition? FilterCondition
		{
			get { return GetValue<FilterCondition?>(LookUpEditBase.FilterConditionProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.FilterConditionProperty, value); }
		}

		/// <summary>
		/// Source twin for FilterCondition under FilterConditionProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FilterCondition))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FilterCondition_Source
		{
			get { return GetSource_(LookUpEditBase.FilterConditionProperty); }
			set { SetSource(LookUpEditBase.FilterConditionProperty, value); }
		}
		/// <summary>
		/// CriteriaOperator is the filter expression type from DevExpress.Data.Filtering, which the
		/// using directive at the top brings in. As a reference type it can also be null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FilterCriteria))]
		[System.ComponentModel.Category("Behavior")]
		public CriteriaOperator FilterCriteria
		{
			get { return GetValue<CriteriaOperator>(LookUpEditBase.FilterCriteriaProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.FilterCriteriaProperty, value); }
		}

		/// <summary>
		/// Lets the filter criteria come from a MarkupExtension, for example a binding, instead of
		/// a fixed CriteriaOperator instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FilterCriteria))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FilterCriteria_Source
		{
			get { return GetSource_(LookUpEditBase.FilterCriteriaProperty); }
			set { SetSource(LookUpEditBase.FilterCriteriaProperty, value); }
		}
		/// <summary>
		/// Nullable placement like AddNewButtonPlacement, but keyed by FindButtonPlacementProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FindButtonPlacement))]
		[System.ComponentModel.Category("Behavior")]
		public EditorPlacement? FindButtonPlacement
		{
			get { return GetValue<EditorPlacement?>(LookUpEditBase.FindButtonPlacementProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.FindButtonPlacementProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of FindButtonPlacement.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FindButtonPlacement))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FindButtonPlacement_Source
		{
			get { return GetSource_(LookUpEditBase.FindButtonPlacementProperty); }
			set { SetSource(LookUpEditBase.FindButtonPlacementProperty, value); }
		}
		/// <summary>
		/// The FindMode? type argument lets the getter return null as well as an enum member.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FindMode))]
		[System.ComponentModel.Category("Behavior")]
		public FindMode? FindMode
		{
			get { return GetValue<FindMode?>(LookUpEditBase.FindModeProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.FindModeProperty, value); }
		}

		/// <summary>
		/// Source twin for FindMode, keyed by FindModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.FindMode))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FindMode_Source
		{
			get { return GetSource_(LookUpEditBase.FindModeProperty); }
			set { SetSource(LookUpEditBase.FindModeProperty, value); }
		}
		/// <summary>
		/// Behavior category, plain bool pair keyed by ImmediatePopupProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ImmediatePopup))]
		[System.ComponentModel.Category("Behavior")]
		public bool ImmediatePopup
		{
			get { return GetValue<bool>(LookUpEditBase.ImmediatePopupProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ImmediatePopupProperty, value); }
		}

		/// <summary>
		/// Markup-source form of ImmediatePopup.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ImmediatePopup))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ImmediatePopup_Source
		{
			get { return GetSource_(LookUpEditBase.ImmediatePopupProperty); }
			set { SetSource(LookUpEditBase.ImmediatePopupProperty, value); }
		}
		/// <summary>
		/// Three-state setting: with bool? the getter can return true, false or null, unlike the
		/// plain bool members around it.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IncrementalFiltering))]
		[System.ComponentModel.Category("Behavior")]
		public bool? IncrementalFiltering
		{
			get { return GetValue<bool?>(LookUpEditBase.IncrementalFilteringProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.IncrementalFilteringProperty, value); }
		}

		/// <summary>
		/// Source twin for IncrementalFiltering, sharing its key.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IncrementalFiltering))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IncrementalFiltering_Source
		{
			get { return GetSource_(LookUpEditBase.IncrementalFilteringProperty); }
			set { SetSource(LookUpEditBase.IncrementalFilteringProperty, value); }
		}
		/// <summary>
		/// No category attribute; plain bool read and written through IncrementalSearchProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IncrementalSearch))]
		public bool IncrementalSearch
		{
			get { return GetValue<bool>(LookUpEditBase.IncrementalSearchProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.IncrementalSearchProperty, value); }
		}

		/// <summary>
		/// Markup source for IncrementalSearch, also without a category so it lists beside its
		/// value property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IncrementalSearch))]
		public System.Windows.Markup.MarkupExtension IncrementalSearch_Source
		{
			get { return GetSource_(LookUpEditBase.IncrementalSearchProperty); }
			set { SetSource(LookUpEditBase.IncrementalSearchProperty, value); }
		}
		/// <summary>
		/// Behavior category; the filter-related case setting, with its own key separate from
		/// IsCaseSensitiveSearch below.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsCaseSensitiveFilter))]
		[System.ComponentModel.Category("Behavior")]
		public bool IsCaseSensitiveFilter
		{
			get { return GetValue<bool>(LookUpEditBase.IsCaseSensitiveFilterProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.IsCaseSensitiveFilterProperty, value); }
		}

		/// <summary>
		/// Source twin for IsCaseSensitiveFilter.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsCaseSensitiveFilter))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsCaseSensitiveFilter_Source
		{
			get { return GetSource_(LookUpEditBase.IsCaseSensitiveFilterProperty); }
			set { SetSource(LookUpEditBase.IsCaseSensitiveFilterProperty, value); }
		}
		/// <summary>
		/// Uses IsCaseSensitiveSearchProperty, a separate key from IsCaseSensitiveFilterProperty,
		/// so each of the two can be set on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsCaseSensitiveSearch))]
		[System.ComponentModel.Category("Behavior")]
		public bool IsCaseSensitiveSearch
		{
			get { return GetValue<bool>(LookUpEditBase.IsCaseSensitiveSearchProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.IsCaseSensitiveSearchProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of IsCaseSensitiveSearch.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsCaseSensitiveSearch))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsCaseSensitiveSearch_Source
		{
			get { return GetSource_(LookUpEditBase.IsCaseSensitiveSearchProperty); }
			set { SetSource(LookUpEditBase.IsCaseSensitiveSearchProperty, value); }
		}
		/// <summary>
		/// Behavior category; plain bool pair keyed by IsSynchronizedWithCurrentItemProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsSynchronizedWithCurrentItem))]
		[System.ComponentModel.Category("Behavior")]
		public bool IsSynchronizedWithCurrentItem
		{
			get { return GetValue<bool>(LookUpEditBase.IsSynchronizedWithCurrentItemProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.IsSynchronizedWithCurrentItemProperty, value); }
		}

		/// <summary>
		/// Source twin for IsSynchronizedWithCurrentItem.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.IsSynchronizedWithCurrentItem))]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsSynchronizedWithCurrentItem_Source
		{
			get { return GetSource_(LookUpEditBase.IsSynchronizedWithCurrentItemProperty); }
			set { SetSource(LookUpEditBase.IsSynchronizedWithCurrentItemProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides both this property and its _Source twin from property browsers.
		/// ItemsPanel, ItemTemplate and ItemTemplateSelector below are hidden the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemContainerStyle))]
		[System.ComponentModel.Browsable(false)]
		public Style ItemContainerStyle
		{
			get { return GetValue<Style>(LookUpEditBase.ItemContainerStyleProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ItemContainerStyleProperty, value); }
		}

		/// <summary>
		/// Hidden like its value property, so the pair never shows up half-listed.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemContainerStyle))]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ItemContainerStyle_Source
		{
			get { return GetSource_(LookUpEditBase.ItemContainerStyleProperty); }
			set { SetSource(LookUpEditBase.ItemContainerStyleProperty, value); }
		}
		/// <summary>
		/// The ItemsPanelTemplate type argument fixes the getter's result type. The property stays
		/// hidden from browsers but can still be set in code or markup.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemsPanel))]
		[System.ComponentModel.Browsable(false)]
		public ItemsPanelTemplate ItemsPanel
		{
			get { return GetValue<ItemsPanelTemplate>(LookUpEditBase.ItemsPanelProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ItemsPanelProperty, value); }
		}

		/// <summary>
		/// Markup source for ItemsPanel, hidden like its value property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemsPanel))]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ItemsPanel_Source
		{
			get { return GetSource_(LookUpEditBase.ItemsPanelProperty); }
			set { SetSource(LookUpEditBase.ItemsPanelProperty, value); }
		}
		/// <summary>
		/// Typed as object, so any value compiles here. Whether it is a usable collection is not
		/// checked in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemsSource))]
		[System.ComponentModel.Category("Common Properties")]
		public object ItemsSource
		{
			get { return GetValue<object>(LookUpEditBase.ItemsSourceProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ItemsSourceProperty, value); }
		}

		/// <summary>
		/// Lets ItemsSource come from a MarkupExtension, for example a binding to a view model
		/// collection.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemsSource))]
		[System.ComponentModel.Category("Common Properties")]
		public System.Windows.Markup.MarkupExtension ItemsSource_Source
		{
			get { return GetSource_(LookUpEditBase.ItemsSourceProperty); }
			set { SetSource(LookUpEditBase.ItemsSourceProperty, value); }
		}
		/// <summary>
		/// Hidden from browsers; getter and setter share ItemTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemTemplate))]
		[System.ComponentModel.Browsable(false)]
		public DataTemplate ItemTemplate
		{
			get { return GetValue<DataTemplate>(LookUpEditBase.ItemTemplateProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ItemTemplateProperty, value); }
		}

		/// <summary>
		/// Source twin for ItemTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemTemplate))]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source
		{
			get { return GetSource_(LookUpEditBase.ItemTemplateProperty); }
			set { SetSource(LookUpEditBase.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// Hidden from browsers; a reference type, so the getter can return null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemTemplateSelector))]
		[System.ComponentModel.Browsable(false)]
		public DataTemplateSelector ItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(LookUpEditBase.ItemTemplateSelectorProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ItemTemplateSelectorProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of ItemTemplateSelector.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ItemTemplateSelector))]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ItemTemplateSelector_Source
		{
			get { return GetSource_(LookUpEditBase.ItemTemplateSelectorProperty); }
			set { SetSource(LookUpEditBase.ItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// No category attribute, and nullable like IncrementalFiltering, so it has three states:
		/// true, false or null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectAllOnAcceptPopup))]
		public bool? SelectAllOnAcceptPopup
		{
			get { return GetValue<bool?>(LookUpEditBase.SelectAllOnAcceptPopupProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.SelectAllOnAcceptPopupProperty, value); }
		}

		/// <summary>
		/// Source twin for SelectAllOnAcceptPopup.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectAllOnAcceptPopup))]
		public System.Windows.Markup.MarkupExtension SelectAllOnAcceptPopup_Source
		{
			get { return GetSource_(LookUpEditBase.SelectAllOnAcceptPopupProperty); }
			set { SetSource(LookUpEditBase.SelectAllOnAcceptPopupProperty, value); }
		}
		/// <summary>
		/// Plain int. This class sets no range on it, so any integer passes through to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectedIndex))]
		[System.ComponentModel.Category("Common Properties")]
		public int SelectedIndex
		{
			get { return GetValue<int>(LookUpEditBase.SelectedIndexProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.SelectedIndexProperty, value); }
		}

		/// <summary>
		/// Markup source for SelectedIndex; a binding here targets the same key as the int
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectedIndex))]
		[System.ComponentModel.Category("Common Properties")]
		public System.Windows.Markup.MarkupExtension SelectedIndex_Source
		{
			get { return GetSource_(LookUpEditBase.SelectedIndexProperty); }
			set { SetSource(LookUpEditBase.SelectedIndexProperty, value); }
		}
		/// <summary>
		/// Typed as object like ItemsSource, so nothing here checks the value against the item
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectedItem))]
		[System.ComponentModel.Category("Common Properties")]
		public object SelectedItem
		{
			get { return GetValue<object>(LookUpEditBase.SelectedItemProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.SelectedItemProperty, value); }
		}

		/// <summary>
		/// Source twin for SelectedItem under SelectedItemProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectedItem))]
		[System.ComponentModel.Category("Common Properties")]
		public System.Windows.Markup.MarkupExtension SelectedItem_Source
		{
			get { return GetSource_(LookUpEditBase.SelectedItemProperty); }
			set { SetSource(LookUpEditBase.SelectedItemProperty, value); }
		}
		/// <summary>
		/// No category attribute; plain bool pair keyed by SelectItemWithNullValueProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectItemWithNullValue))]
		public bool SelectItemWithNullValue
		{
			get { return GetValue<bool>(LookUpEditBase.SelectItemWithNullValueProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.SelectItemWithNullValueProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of SelectItemWithNullValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectItemWithNullValue))]
		public System.Windows.Markup.MarkupExtension SelectItemWithNullValue_Source
		{
			get { return GetSource_(LookUpEditBase.SelectItemWithNullValueProperty); }
			set { SetSource(LookUpEditBase.SelectItemWithNullValueProperty, value); }
		}
		/// <summary>
		/// The only member here in the "Appearance" category. As a string it can be null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SeparatorString))]
		[System.ComponentModel.Category("Appearance")]
		public string SeparatorString
		{
			get { return GetValue<string>(LookUpEditBase.SeparatorStringProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.SeparatorStringProperty, value); }
		}

		/// <summary>
		/// Source twin for SeparatorString, kept in the same Appearance category.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SeparatorString))]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension SeparatorString_Source
		{
			get { return GetSource_(LookUpEditBase.SeparatorStringProperty); }
			set { SetSource(LookUpEditBase.SeparatorStringProperty, value); }
		}
		/// <summary>
		/// No category attribute; plain bool pair keyed by ShowEditorWaitIndicatorProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ShowEditorWaitIndicator))]
		public bool ShowEditorWaitIndicator
		{
			get { return GetValue<bool>(LookUpEditBase.ShowEditorWaitIndicatorProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ShowEditorWaitIndicatorProperty, value); }
		}

		/// <summary>
		/// Markup source for ShowEditorWaitIndicator.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ShowEditorWaitIndicator))]
		public System.Windows.Markup.MarkupExtension ShowEditorWaitIndicator_Source
		{
			get { return GetSource_(LookUpEditBase.ShowEditorWaitIndicatorProperty); }
			set { SetSource(LookUpEditBase.ShowEditorWaitIndicatorProperty, value); }
		}
		/// <summary>
		/// Separate key from ShowEditorWaitIndicator, so the two can be set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ShowPopupWaitIndicator))]
		public bool ShowPopupWaitIndicator
		{
			get { return GetValue<bool>(LookUpEditBase.ShowPopupWaitIndicatorProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ShowPopupWaitIndicatorProperty, value); }
		}

		/// <summary>
		/// Source twin for ShowPopupWaitIndicator.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ShowPopupWaitIndicator))]
		public System.Windows.Markup.MarkupExtension ShowPopupWaitIndicator_Source
		{
			get { return GetSource_(LookUpEditBase.ShowPopupWaitIndicatorProperty); }
			set { SetSource(LookUpEditBase.ShowPopupWaitIndicatorProperty, value); }
		}
		/// <summary>
		/// In "Common Properties" alongside DisplayMember; a string that can be null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ValueMember))]
		[System.ComponentModel.Category("Common Properties")]
		public string ValueMember
		{
			get { return GetValue<string>(LookUpEditBase.ValueMemberProperty, typeof(LookUpEditBase)); }
			set { SetValue(LookUpEditBase.ValueMemberProperty, value); }
		}

		/// <summary>
		/// Markup-source twin of ValueMember.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ValueMember))]
		[System.ComponentModel.Category("Common Properties")]
		public System.Windows.Markup.MarkupExtension ValueMember_Source
		{
			get { return GetSource_(LookUpEditBase.ValueMemberProperty); }
			set { SetSource(LookUpEditBase.ValueMemberProperty, value); }
		}

		/// <summary>
		/// Custom accessors with no backing delegate field, so this class keeps no handler list;
		/// each subscription is handed straight to the inherited AddHandler under the routed event
		/// key.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.PopupContentSelectionChanged))]
		[System.ComponentModel.Category("Action")]
		public event SelectionChangedEventHandler PopupContentSelectionChanged {
			// Subscribing passes the handler with PopupContentSelectionChangedEvent as the routed
			// event key.
			add {
				AddHandler(LookUpEditBase.PopupContentSelectionChangedEvent, value);
			}
			// Unsubscribing has to use the same key as the add accessor, or RemoveHandler would
			// target a different event than the one the handler was added to.
			remove {
				RemoveHandler(LookUpEditBase.PopupContentSelectionChangedEvent, value);
			}
		}

		/// <summary>
		/// Same forwarding pattern, with the editor-specific ProcessNewValueEventHandler delegate
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.ProcessNewValue))]
		[System.ComponentModel.Category("Action")]
		public event ProcessNewValueEventHandler ProcessNewValue {
			// Registers the handler under ProcessNewValueEvent.
			add {
				AddHandler(LookUpEditBase.ProcessNewValueEvent, value);
			}
			remove {
				RemoveHandler(LookUpEditBase.ProcessNewValueEvent, value);
			}
		}

		/// <summary>
		/// Uses the plain RoutedEventHandler type, unlike the two events above, which have
		/// specialized delegate types.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), nameof(LookUpEditBase.SelectedIndexChanged))]
		[System.ComponentModel.Category("Action")]
		public event RoutedEventHandler SelectedIndexChanged {
			// Registers under SelectedIndexChangedEvent; the matching remove accessor below uses
			// the same key.
			add {
				AddHandler(LookUpEditBase.SelectedIndexChangedEvent, value);
			}
			remove {
				RemoveHandler(LookUpEditBase.SelectedIndexChangedEvent, value);
			}
		}
	}
}
