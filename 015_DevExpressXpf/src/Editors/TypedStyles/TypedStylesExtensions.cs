/*
 * Typed wrapper classes expose the dependency properties of the lookup, combo box and font editors
 * as ordinary CLR properties for styles and triggers. Each getter passes the editor's
 * dependency-property field and an owner type to the inherited GetValue<T>, and each setter passes
 * the field and the new value to SetValue, so none of these classes keeps state of its own.
 * ComboBoxEditStyle and FontEditStyle override GetTargetType and pair every value property with a
 * _Source property that routes a MarkupExtension through GetSource_ and SetSource. The
 * trigger-extension classes carry value properties only. Each derived class adds just its own
 * editor's properties and inherits the rest from its base.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
	using System;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Xaml;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.Core.Serialization;
	using System.Windows.Controls;
	using System.Collections.ObjectModel;
	using System.Windows.Media;
	using DevExpress.Xpf.Editors.Native;
	using DevExpress.Data.Db;
	using DevExpress.Data.Filtering;
	using System.Windows.Controls.Primitives;
	using DevExpress.Mvvm.Native;
	using DevExpress.Data;
	using DevExpress.Data.Details;
	using System.Windows.Threading;
	using DevExpress.Xpf.Editors.Mask.Native;
	using DevExpress.Data.Svg;
	using DevExpress.Xpf.Editors.Flyout;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Editors.Settings;
	using DevExpress.Entity.Model;
	using DevExpress.Xpf.Gauges;
	using DevExpress.Xpf.Editors.Internal;
	using DevExpress.Utils.VisualEffects;
	/// <summary>
	/// Every accessor here passes typeof(LookUpEditBase) as the owner type, and the ComboBoxEdit
	/// and FontEdit trigger classes inherit these members unchanged. A new property added here
	/// keeps the same pattern: one dependency-property field, used in both the getter and the
	/// setter, with LookUpEditBase as owner.
	/// </summary>
	public class LookUpEditBaseTriggerExtension : PopupBaseEditTriggerExtension {
		/// <summary>
		/// EditorPlacement? is a nullable enum, so the property can hold null as well as the enum
		/// values. The type argument given to GetValue sets the getter's return type, so it is kept
		/// identical to the declared property type.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AddNewButtonPlacement")]
		public EditorPlacement? AddNewButtonPlacement { get { return GetValue<EditorPlacement?>(LookUpEditBase.AddNewButtonPlacementProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AddNewButtonPlacementProperty, value); } }
		/// <summary>
		/// The order in which the two attributes are listed varies from member to member, but
		/// attribute order carries no meaning in C#. Each attribute is read on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AllowCollectionView")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool AllowCollectionView { get { return GetValue<bool>(LookUpEditBase.AllowCollectionViewProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AllowCollectionViewProperty, value); } }
		/// <summary>
		/// This member and several others have no Category attribute. A property browser that
		/// groups by System.ComponentModel category therefore shows them in its default group
		/// rather than under Behavior.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AllowItemHighlighting")]
		public bool AllowItemHighlighting { get { return GetValue<bool>(LookUpEditBase.AllowItemHighlightingProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AllowItemHighlightingProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AllowLiveDataShaping")]
		public bool AllowLiveDataShaping { get { return GetValue<bool>(LookUpEditBase.AllowLiveDataShapingProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AllowLiveDataShapingProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AllowRejectUnknownValues")]
		public bool AllowRejectUnknownValues { get { return GetValue<bool>(LookUpEditBase.AllowRejectUnknownValuesProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AllowRejectUnknownValuesProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ApplyItemTemplateToSelectedItem")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool ApplyItemTemplateToSelectedItem { get { return GetValue<bool>(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ApplyItemTemplateToSelectedItemProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AssignNullValueOnClearingEditText")]
		public bool AssignNullValueOnClearingEditText { get { return GetValue<bool>(LookUpEditBase.AssignNullValueOnClearingEditTextProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AssignNullValueOnClearingEditTextProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AutoComplete")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool AutoComplete { get { return GetValue<bool>(LookUpEditBase.AutoCompleteProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AutoCompleteProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ClearSelectionOnBackspace")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool ClearSelectionOnBackspace { get { return GetValue<bool>(LookUpEditBase.ClearSelectionOnBackspaceProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ClearSelectionOnBackspaceProperty, value); } }
		/// <summary>
		/// The setter does no checking, so a null or empty member name is forwarded unchanged to
		/// SetValue along with any other string.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"DisplayMember")]
		[System.ComponentModel.Category(@"Common Properties")]
		public string DisplayMember { get { return GetValue<string>(LookUpEditBase.DisplayMemberProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.DisplayMemberProperty, value); } }
		/// <summary>
		/// The type is a nullable FilterCondition, so besides the enum values the property can be
		/// null. The getter returns null whenever GetValue&lt;FilterCondition?&gt; does.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"FilterCondition")]
		public DevExpress.Data.Filtering.FilterCondition? FilterCondition { get { return GetValue<DevExpress.Data.Filtering.FilterCondition?>(LookUpEditBase.FilterConditionProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.FilterConditionProperty, value); } }
		/// <summary>
		/// CriteriaOperator is a reference type, so null is a legal value here and is passed
		/// straight through by the setter.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"FilterCriteria")]
		public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria { get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(LookUpEditBase.FilterCriteriaProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.FilterCriteriaProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"FindButtonPlacement")]
		[System.ComponentModel.Category(@"Behavior")]
		public EditorPlacement? FindButtonPlacement { get { return GetValue<EditorPlacement?>(LookUpEditBase.FindButtonPlacementProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.FindButtonPlacementProperty, value); } }
		/// <summary>
		/// The property and its type share the name FindMode. This compiles because the nullable
		/// type position is resolved as a type name, not as this member.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"FindMode")]
		public FindMode? FindMode { get { return GetValue<FindMode?>(LookUpEditBase.FindModeProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.FindModeProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ImmediatePopup")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool ImmediatePopup { get { return GetValue<bool>(LookUpEditBase.ImmediatePopupProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ImmediatePopupProperty, value); } }
		/// <summary>
		/// Unlike IncrementalSearch below, this flag is bool?, so it has three states (true, false
		/// and null). Code reading it must handle the null case rather than assume a plain bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IncrementalFiltering")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool? IncrementalFiltering { get { return GetValue<bool?>(LookUpEditBase.IncrementalFilteringProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IncrementalFilteringProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IncrementalSearch")]
		public bool IncrementalSearch { get { return GetValue<bool>(LookUpEditBase.IncrementalSearchProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IncrementalSearchProperty, value); } }
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IsCaseSensitiveFilter")]
		public bool IsCaseSensitiveFilter { get { return GetValue<bool>(LookUpEditBase.IsCaseSensitiveFilterProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IsCaseSensitiveFilterProperty, value); } }
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IsCaseSensitiveSearch")]
		public bool IsCaseSensitiveSearch { get { return GetValue<bool>(LookUpEditBase.IsCaseSensitiveSearchProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IsCaseSensitiveSearchProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IsSynchronizedWithCurrentItem")]
		[System.ComponentModel.Category(@"Behavior")]
		public bool IsSynchronizedWithCurrentItem { get { return GetValue<bool>(LookUpEditBase.IsSynchronizedWithCurrentItemProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IsSynchronizedWithCurrentItemProperty, value); } }
		/// <summary>
		/// Browsable(false) hides this template-related member from property browsers. It stays
		/// settable from code and markup, since the accessors are ordinary public members.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ItemContainerStyle")]
		[System.ComponentModel.Browsable(false)]
		public Style ItemContainerStyle { get { return GetValue<Style>(LookUpEditBase.ItemContainerStyleProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ItemContainerStyleProperty, value); } }
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ItemsPanel")]
		public System.Windows.Controls.ItemsPanelTemplate ItemsPanel { get { return GetValue<System.Windows.Controls.ItemsPanelTemplate>(LookUpEditBase.ItemsPanelProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ItemsPanelProperty, value); } }
		/// <summary>
		/// The property is typed as object, so any value can be assigned. The wrapper does no type
		/// check and hands the value to SetValue as it is.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ItemsSource")]
		[System.ComponentModel.Category(@"Common Properties")]
		public object ItemsSource { get { return GetValue<object>(LookUpEditBase.ItemsSourceProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ItemTemplate")]
		[System.ComponentModel.Browsable(false)]
		public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(LookUpEditBase.ItemTemplateProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ItemTemplateProperty, value); } }
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(LookUpEditBase.ItemTemplateSelectorProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// Nullable like IncrementalFiltering, so it can be true, false or null.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectAllOnAcceptPopup")]
		public bool? SelectAllOnAcceptPopup { get { return GetValue<bool?>(LookUpEditBase.SelectAllOnAcceptPopupProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectAllOnAcceptPopupProperty, value); } }
		/// <summary>
		/// A plain int, so the setter forwards any value, negative numbers included. This wrapper
		/// does no range check.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectedIndex")]
		[System.ComponentModel.Category(@"Common Properties")]
		public int SelectedIndex { get { return GetValue<int>(LookUpEditBase.SelectedIndexProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectedIndexProperty, value); } }
		/// <summary>
		/// The property is object-typed and forwarded without checks, like ItemsSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectedItem")]
		[System.ComponentModel.Category(@"Common Properties")]
		public object SelectedItem { get { return GetValue<object>(LookUpEditBase.SelectedItemProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectedItemProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectItemWithNullValue")]
		public bool SelectItemWithNullValue { get { return GetValue<bool>(LookUpEditBase.SelectItemWithNullValueProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectItemWithNullValueProperty, value); } }
		[System.ComponentModel.Category(@"Appearance")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SeparatorString")]
		public string SeparatorString { get { return GetValue<string>(LookUpEditBase.SeparatorStringProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SeparatorStringProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ShowEditorWaitIndicator")]
		public bool ShowEditorWaitIndicator { get { return GetValue<bool>(LookUpEditBase.ShowEditorWaitIndicatorProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ShowEditorWaitIndicatorProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ShowPopupWaitIndicator")]
		public bool ShowPopupWaitIndicator { get { return GetValue<bool>(LookUpEditBase.ShowPopupWaitIndicatorProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ShowPopupWaitIndicatorProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"ValueMember")]
		[System.ComponentModel.Category(@"Common Properties")]
		public string ValueMember { get { return GetValue<string>(LookUpEditBase.ValueMemberProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.ValueMemberProperty, value); } }
		/// <summary>
		/// Browsable(false) keeps this member out of property browsers. It is still read and
		/// written through the same GetValue and SetValue pair as the visible members.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"AutoSearchText")]
		public string AutoSearchText { get { return GetValue<string>(LookUpEditBase.AutoSearchTextProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.AutoSearchTextProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IsAsyncOperationInProgress")]
		public bool IsAsyncOperationInProgress { get { return GetValue<bool>(LookUpEditBase.IsAsyncOperationInProgressProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IsAsyncOperationInProgressProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"IsTokenMode")]
		[System.ComponentModel.Browsable(false)]
		public bool IsTokenMode { get { return GetValue<bool>(LookUpEditBase.IsTokenModeProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.IsTokenModeProperty, value); } }
		/// <summary>
		/// The global:: prefix makes System resolve from the root namespace, so no nested namespace
		/// or type named System under the DevExpress namespaces can capture the name. The
		/// collection reference itself is what is stored: the setter forwards the instance and does
		/// not copy its items.
		/// </summary>
		[System.ComponentModel.Category(@"Common Properties")]
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectedItems")]
		public global::System.Collections.ObjectModel.ObservableCollection<object> SelectedItems { get { return GetValue<global::System.Collections.ObjectModel.ObservableCollection<object>>(LookUpEditBase.SelectedItemsProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectedItemsProperty, value); } }
		/// <summary>
		/// Hidden from property browsers like the other Browsable(false) members. It is an
		/// object-typed value forwarded unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditBase), @"SelectedItemValue")]
		[System.ComponentModel.Browsable(false)]
		public object SelectedItemValue { get { return GetValue<object>(LookUpEditBase.SelectedItemValueProperty, typeof(LookUpEditBase)); } set { SetValue(LookUpEditBase.SelectedItemValueProperty, value); } }
	}
	/// <summary>
	/// Style for ComboBoxEdit built on LookUpEditBaseStyle. Each ComboBoxEdit property comes in two
	/// forms that share one dependency-property field. The plain form stores a typed value through
	/// GetValue and SetValue, while the _Source form stores a MarkupExtension through GetSource_
	/// and SetSource.
	/// </summary>
	public class ComboBoxEditStyle : LookUpEditBaseStyle {
		/// <summary>
		/// Supplies ComboBoxEdit as the style's target type. FontEditStyle overrides this method
		/// again, and virtual dispatch means the most-derived override is the one called on a
		/// FontEditStyle instance.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ComboBoxEdit);
		}
		/// <summary>
		/// Passes typeof(ComboBoxEdit) as owner because the field is read from ComboBoxEdit. The
		/// inherited lookup members, by contrast, pass LookUpEditBase.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ScrollUnit")]
		public ScrollUnit ScrollUnit { get { return GetValue<ScrollUnit>(ComboBoxEdit.ScrollUnitProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ScrollUnitProperty, value); } }
		/// <summary>
		/// Addresses the same ScrollUnitProperty as ScrollUnit above and carries the same
		/// description attribute. ScrollUnit holds a literal value, whereas this member holds a
		/// MarkupExtension (a WPF Binding is one, since BindingBase derives from MarkupExtension).
		/// Both members therefore target a single setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ScrollUnit")]
		public System.Windows.Markup.MarkupExtension ScrollUnit_Source { get { return GetSource_(ComboBoxEdit.ScrollUnitProperty); } set { SetSource(ComboBoxEdit.ScrollUnitProperty, value); } }
		/// <summary>
		/// Nullable, so the style can also set this to null besides true or false.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowCustomItems")]
		public bool? ShowCustomItems { get { return GetValue<bool?>(ComboBoxEdit.ShowCustomItemsProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ShowCustomItemsProperty, value); } }
		/// <summary>
		/// The MarkupExtension form of ShowCustomItems. It repeats the Behavior category so that
		/// both forms appear in the same group.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowCustomItems")]
		public System.Windows.Markup.MarkupExtension ShowCustomItems_Source { get { return GetSource_(ComboBoxEdit.ShowCustomItemsProperty); } set { SetSource(ComboBoxEdit.ShowCustomItemsProperty, value); } }
		/// <summary>
		/// A plain bool, unlike ShowCustomItems, so only true and false can be set through this
		/// member.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowPopupIfItemsSourceEmpty")]
		public bool ShowPopupIfItemsSourceEmpty { get { return GetValue<bool>(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty, value); } }
		/// <summary>
		/// The MarkupExtension form of ShowPopupIfItemsSourceEmpty, routed through GetSource_ and
		/// SetSource with the same dependency-property field.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowPopupIfItemsSourceEmpty")]
		public System.Windows.Markup.MarkupExtension ShowPopupIfItemsSourceEmpty_Source { get { return GetSource_(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty); } set { SetSource(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty, value); } }
	}
	/// <summary>
	/// The trigger counterpart of ComboBoxEditStyle. It has the same three ComboBoxEdit properties
	/// and fields, but no _Source forms and no GetTargetType override. Members inherited from
	/// LookUpEditBaseTriggerExtension keep LookUpEditBase as their owner type.
	/// </summary>
	public class ComboBoxEditTriggerExtension : LookUpEditBaseTriggerExtension {
		/// <summary>
		/// Same field, owner type and value type as the ScrollUnit property in ComboBoxEditStyle.
		/// The two are kept in step when either one changes.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ScrollUnit")]
		public ScrollUnit ScrollUnit { get { return GetValue<ScrollUnit>(ComboBoxEdit.ScrollUnitProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ScrollUnitProperty, value); } }
		/// <summary>
		/// Same bool? type as the style's ShowCustomItems, so triggers also accept null.
		/// </summary>
		[System.ComponentModel.Category(@"Behavior")]
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowCustomItems")]
		public bool? ShowCustomItems { get { return GetValue<bool?>(ComboBoxEdit.ShowCustomItemsProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ShowCustomItemsProperty, value); } }
		/// <summary>
		/// Plain bool, matching the style's member of the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(ComboBoxEdit), @"ShowPopupIfItemsSourceEmpty")]
		public bool ShowPopupIfItemsSourceEmpty { get { return GetValue<bool>(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty, typeof(ComboBoxEdit)); } set { SetValue(ComboBoxEdit.ShowPopupIfItemsSourceEmptyProperty, value); } }
	}
	/// <summary>
	/// Style for FontEdit layered on ComboBoxEditStyle. It inherits both the ComboBoxEdit and the
	/// LookUpEditBase members and adds the FontEdit ones in the same value and _Source pairs.
	/// </summary>
	public class FontEditStyle : ComboBoxEditStyle {
		/// <summary>
		/// Overrides ComboBoxEditStyle's target type with FontEdit. The inherited ComboBoxEdit
		/// properties are still set through their own ComboBoxEdit fields and owner type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(FontEdit);
		}
		/// <summary>
		/// Owner type FontEdit matches the class the field is read from.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"AllowConfirmFontUseDialog")]
		public bool AllowConfirmFontUseDialog { get { return GetValue<bool>(FontEdit.AllowConfirmFontUseDialogProperty, typeof(FontEdit)); } set { SetValue(FontEdit.AllowConfirmFontUseDialogProperty, value); } }
		/// <summary>
		/// The MarkupExtension form of AllowConfirmFontUseDialog, sharing its dependency-property
		/// field.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"AllowConfirmFontUseDialog")]
		public System.Windows.Markup.MarkupExtension AllowConfirmFontUseDialog_Source { get { return GetSource_(FontEdit.AllowConfirmFontUseDialogProperty); } set { SetSource(FontEdit.AllowConfirmFontUseDialogProperty, value); } }
		/// <summary>
		/// FontFamily is a reference type, so a null value passes through the setter unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"Font")]
		public System.Windows.Media.FontFamily Font { get { return GetValue<System.Windows.Media.FontFamily>(FontEdit.FontProperty, typeof(FontEdit)); } set { SetValue(FontEdit.FontProperty, value); } }
		/// <summary>
		/// The MarkupExtension form of Font. It lets the font come from a markup extension instead
		/// of a literal FontFamily, using the same FontProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"Font")]
		public System.Windows.Markup.MarkupExtension Font_Source { get { return GetSource_(FontEdit.FontProperty); } set { SetSource(FontEdit.FontProperty, value); } }
	}
	/// <summary>
	/// The trigger counterpart of FontEditStyle. It exposes the same two FontEdit properties
	/// without _Source forms and inherits the ComboBoxEdit and LookUpEditBase trigger members.
	/// </summary>
	public class FontEditTriggerExtension : ComboBoxEditTriggerExtension {
		/// <summary>
		/// Same field and owner type as the matching style member.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"AllowConfirmFontUseDialog")]
		public bool AllowConfirmFontUseDialog { get { return GetValue<bool>(FontEdit.AllowConfirmFontUseDialogProperty, typeof(FontEdit)); } set { SetValue(FontEdit.AllowConfirmFontUseDialogProperty, value); } }
		/// <summary>
		/// Same FontFamily type and FontProperty field as FontEditStyle.Font.
		/// </summary>
		[DXTypedStyleDescription(typeof(FontEdit), @"Font")]
		public System.Windows.Media.FontFamily Font { get { return GetValue<System.Windows.Media.FontFamily>(FontEdit.FontProperty, typeof(FontEdit)); } set { SetValue(FontEdit.FontProperty, value); } }
	}
}
