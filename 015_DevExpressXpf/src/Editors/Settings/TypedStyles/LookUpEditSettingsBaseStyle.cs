/*
 * Exposes the dependency properties declared on LookUpEditSettingsBase as strongly typed CLR
 * properties of a style object, so that a style for that settings type can be filled in with typed
 * assignments. Each setting appears as a pair. A value property reads through GetValue<T> with the
 * property's static key and owner type, and writes through SetValue. A _Source property hands a
 * MarkupExtension to SetSource under the same key and reads it back through GetSource_.
 * GetTargetType names LookUpEditSettingsBase as the target, and the remaining behaviour comes from
 * PopupBaseEditSettingsStyle, because the class keeps no fields of its own and all storage goes
 * through those base methods.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	/// <summary>
	/// A style with a typed API that sets values for the <see cref="DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase"/> type and inherited types.
	/// </summary>
	public class LookUpEditSettingsBaseStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.PopupBaseEditSettingsStyle {
		/// <summary>
		/// Overrides the base hook to report LookUpEditSettingsBase as the type this style targets.
		/// Every dependency property key used below is declared on that same type, so the target
		/// type and the keys agree.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase); }
		/// <summary>
		/// AddNewButtonPlacement is typed as the nullable value type EditorPlacement?, so GetValue
		/// is asked for EditorPlacement? and null is a legal C# value that the setter hands to
		/// SetValue as is.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AddNewButtonPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Editors.EditorPlacement? AddNewButtonPlacement { get { return GetValue<DevExpress.Xpf.Editors.EditorPlacement?>(LookUpEditSettingsBase.AddNewButtonPlacementProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AddNewButtonPlacementProperty, value); } }
		/// <summary>
		/// Source twin of AddNewButtonPlacement. It uses the same AddNewButtonPlacementProperty key
		/// but exchanges a MarkupExtension through GetSource_ and SetSource. Unlike GetValue, those
		/// calls take only the key and no owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AddNewButtonPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AddNewButtonPlacement_Source { get { return GetSource_(LookUpEditSettingsBase.AddNewButtonPlacementProperty); } set { SetSource(LookUpEditSettingsBase.AddNewButtonPlacementProperty, value); } }
		/// <summary>
		/// AllowCollectionView is a plain bool setting. The getter passes the key together with
		/// typeof(LookUpEditSettingsBase) to GetValue&lt;bool&gt;, and every value getter in this
		/// class supplies that same owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowCollectionView")]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowCollectionView { get { return GetValue<bool>(LookUpEditSettingsBase.AllowCollectionViewProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AllowCollectionViewProperty, value); } }
		/// <summary>
		/// Markup-extension twin of AllowCollectionView. Its attribute arguments are identical to
		/// those on the value property, since both describe the same LookUpEditSettingsBase
		/// property under the name "AllowCollectionView".
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowCollectionView")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AllowCollectionView_Source { get { return GetSource_(LookUpEditSettingsBase.AllowCollectionViewProperty); } set { SetSource(LookUpEditSettingsBase.AllowCollectionViewProperty, value); } }
		/// <summary>
		/// AllowItemHighlighting is filed under the same Appearance category as the ItemsPanel and
		/// template settings further down, while the flags around it sit in Behavior.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowItemHighlighting")]
		[System.ComponentModel.Category("Appearance ")]
		public bool AllowItemHighlighting { get { return GetValue<bool>(LookUpEditSettingsBase.AllowItemHighlightingProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AllowItemHighlightingProperty, value); } }
		/// <summary>
		/// Source counterpart of AllowItemHighlighting, typed as MarkupExtension so that a binding
		/// or resource reference can be supplied instead of a literal bool.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowItemHighlighting")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension AllowItemHighlighting_Source { get { return GetSource_(LookUpEditSettingsBase.AllowItemHighlightingProperty); } set { SetSource(LookUpEditSettingsBase.AllowItemHighlightingProperty, value); } }
		/// <summary>
		/// AllowLiveDataShaping carries only the DXTypedStyleDescription attribute and no Category
		/// attribute. Otherwise its getter and setter follow the same GetValue&lt;bool&gt;/SetValue
		/// pattern.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowLiveDataShaping")]
		public bool AllowLiveDataShaping { get { return GetValue<bool>(LookUpEditSettingsBase.AllowLiveDataShapingProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AllowLiveDataShapingProperty, value); } }
		/// <summary>
		/// Its Source twin matches it by also carrying no Category attribute, so both members of
		/// the pair are described alike.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowLiveDataShaping")]
		public System.Windows.Markup.MarkupExtension AllowLiveDataShaping_Source { get { return GetSource_(LookUpEditSettingsBase.AllowLiveDataShapingProperty); } set { SetSource(LookUpEditSettingsBase.AllowLiveDataShapingProperty, value); } }
		/// <summary>
		/// AllowRejectUnknownValues is a bool read with GetValue&lt;bool&gt; against
		/// AllowRejectUnknownValuesProperty. The setter passes the value unchanged to SetValue with
		/// the same key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowRejectUnknownValues")]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowRejectUnknownValues { get { return GetValue<bool>(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty, value); } }
		/// <summary>
		/// Source form of AllowRejectUnknownValues. Reading it calls GetSource_ with the key alone,
		/// and writing it calls SetSource rather than the GetValue/SetValue pair.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AllowRejectUnknownValues")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AllowRejectUnknownValues_Source { get { return GetSource_(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty); } set { SetSource(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty, value); } }
		/// <summary>
		/// ApplyItemTemplateToSelectedItem is a bool flag in Behavior. It relates to ItemTemplate
		/// and ItemTemplateSelector only by name, because nothing in this class links their values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ApplyItemTemplateToSelectedItem")]
		[System.ComponentModel.Category("Behavior")]
		public bool ApplyItemTemplateToSelectedItem { get { return GetValue<bool>(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty, value); } }
		/// <summary>
		/// Markup-extension variant of ApplyItemTemplateToSelectedItem, using the identical
		/// dependency property key so that both members address one setting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ApplyItemTemplateToSelectedItem")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ApplyItemTemplateToSelectedItem_Source { get { return GetSource_(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty); } set { SetSource(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty, value); } }
		/// <summary>
		/// AutoComplete is a bool value routed through GetValue&lt;bool&gt; and SetValue with
		/// AutoCompleteProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AutoComplete")]
		[System.ComponentModel.Category("Behavior")]
		public bool AutoComplete { get { return GetValue<bool>(LookUpEditSettingsBase.AutoCompleteProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.AutoCompleteProperty, value); } }
		/// <summary>
		/// Source variant for AutoComplete. As with every _Source member, the suffix is the only
		/// naming difference, and the description attribute still names "AutoComplete".
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "AutoComplete")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AutoComplete_Source { get { return GetSource_(LookUpEditSettingsBase.AutoCompleteProperty); } set { SetSource(LookUpEditSettingsBase.AutoCompleteProperty, value); } }
		/// <summary>
		/// DisplayMember is the first Data category entry and is a string. Being a reference type,
		/// it needs no nullable wrapper to carry null, unlike the value-typed settings.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "DisplayMember")]
		[System.ComponentModel.Category("Data")]
		public string DisplayMember { get { return GetValue<string>(LookUpEditSettingsBase.DisplayMemberProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.DisplayMemberProperty, value); } }
		/// <summary>
		/// Source twin of DisplayMember, also under Data. A markup extension supplied here lets the
		/// member name come from a binding or resource rather than a literal string.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "DisplayMember")]
		[System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension DisplayMember_Source { get { return GetSource_(LookUpEditSettingsBase.DisplayMemberProperty); } set { SetSource(LookUpEditSettingsBase.DisplayMemberProperty, value); } }
		/// <summary>
		/// FilterCondition passes DevExpress.Data.Filtering.FilterCondition? as the GetValue type
		/// argument. The trailing ? makes it a nullable value type, like the placement and FindMode
		/// settings in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FilterCondition")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Data.Filtering.FilterCondition? FilterCondition { get { return GetValue<DevExpress.Data.Filtering.FilterCondition?>(LookUpEditSettingsBase.FilterConditionProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.FilterConditionProperty, value); } }
		/// <summary>
		/// Source form of FilterCondition, keyed by the same FilterConditionProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FilterCondition")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FilterCondition_Source { get { return GetSource_(LookUpEditSettingsBase.FilterConditionProperty); } set { SetSource(LookUpEditSettingsBase.FilterConditionProperty, value); } }
		/// <summary>
		/// FilterCriteria is typed as CriteriaOperator, a class. It is therefore read with
		/// GetValue&lt;CriteriaOperator&gt; and no nullable wrapper, unlike FilterCondition just
		/// above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FilterCriteria")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria { get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(LookUpEditSettingsBase.FilterCriteriaProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.FilterCriteriaProperty, value); } }
		/// <summary>
		/// Markup-extension twin of FilterCriteria, for supplying the criteria through a binding or
		/// resource instead of a constructed CriteriaOperator.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FilterCriteria")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FilterCriteria_Source { get { return GetSource_(LookUpEditSettingsBase.FilterCriteriaProperty); } set { SetSource(LookUpEditSettingsBase.FilterCriteriaProperty, value); } }
		/// <summary>
		/// FindButtonPlacement shares the EditorPlacement? type with AddNewButtonPlacement at the
		/// top of the class, but it passes its own FindButtonPlacementProperty key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FindButtonPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Editors.EditorPlacement? FindButtonPlacement { get { return GetValue<DevExpress.Xpf.Editors.EditorPlacement?>(LookUpEditSettingsBase.FindButtonPlacementProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.FindButtonPlacementProperty, value); } }
		/// <summary>
		/// Source variant of FindButtonPlacement. Its getter calls GetSource_ (with the trailing
		/// underscore) while its setter calls SetSource, the same pairing of names that every
		/// Source member here uses.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FindButtonPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FindButtonPlacement_Source { get { return GetSource_(LookUpEditSettingsBase.FindButtonPlacementProperty); } set { SetSource(LookUpEditSettingsBase.FindButtonPlacementProperty, value); } }
		/// <summary>
		/// FindMode is a nullable value type, FindMode?, read and written through FindModeProperty.
		/// Its type argument is written fully qualified as DevExpress.Xpf.Editors.FindMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FindMode")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Editors.FindMode? FindMode { get { return GetValue<DevExpress.Xpf.Editors.FindMode?>(LookUpEditSettingsBase.FindModeProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.FindModeProperty, value); } }
		/// <summary>
		/// Source twin of FindMode, using FindModeProperty as its key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "FindMode")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension FindMode_Source { get { return GetSource_(LookUpEditSettingsBase.FindModeProperty); } set { SetSource(LookUpEditSettingsBase.FindModeProperty, value); } }
		/// <summary>
		/// ImmediatePopup is a plain bool in Behavior, stored under ImmediatePopupProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ImmediatePopup")]
		[System.ComponentModel.Category("Behavior")]
		public bool ImmediatePopup { get { return GetValue<bool>(LookUpEditSettingsBase.ImmediatePopupProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ImmediatePopupProperty, value); } }
		/// <summary>
		/// Markup-extension counterpart of ImmediatePopup, keyed by ImmediatePopupProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ImmediatePopup")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ImmediatePopup_Source { get { return GetSource_(LookUpEditSettingsBase.ImmediatePopupProperty); } set { SetSource(LookUpEditSettingsBase.ImmediatePopupProperty, value); } }
		/// <summary>
		/// IncrementalFiltering is the only flag typed bool? rather than bool. Its getter asks
		/// GetValue for bool?, so the property takes three states: true, false or null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IncrementalFiltering")]
		[System.ComponentModel.Category("Behavior")]
		public bool? IncrementalFiltering { get { return GetValue<bool?>(LookUpEditSettingsBase.IncrementalFilteringProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.IncrementalFilteringProperty, value); } }
		/// <summary>
		/// Source form of IncrementalFiltering. Every Source member uses the same MarkupExtension
		/// type whatever its value type, and this three-state setting is no exception.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IncrementalFiltering")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IncrementalFiltering_Source { get { return GetSource_(LookUpEditSettingsBase.IncrementalFilteringProperty); } set { SetSource(LookUpEditSettingsBase.IncrementalFilteringProperty, value); } }
		/// <summary>
		/// IsCaseSensitiveFilter is one of two settings here, together with AllowLiveDataShaping,
		/// that carry no Category attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsCaseSensitiveFilter")]
		public bool IsCaseSensitiveFilter { get { return GetValue<bool>(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty, value); } }
		/// <summary>
		/// Its Source twin likewise carries no Category attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsCaseSensitiveFilter")]
		public System.Windows.Markup.MarkupExtension IsCaseSensitiveFilter_Source { get { return GetSource_(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty); } set { SetSource(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty, value); } }
		/// <summary>
		/// IsCaseSensitiveSearch is a separate bool from IsCaseSensitiveFilter above. It has its
		/// own IsCaseSensitiveSearchProperty key and is placed in Behavior.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsCaseSensitiveSearch")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsCaseSensitiveSearch { get { return GetValue<bool>(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty, value); } }
		/// <summary>
		/// Source variant of IsCaseSensitiveSearch, using IsCaseSensitiveSearchProperty as its key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsCaseSensitiveSearch")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsCaseSensitiveSearch_Source { get { return GetSource_(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty); } set { SetSource(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty, value); } }
		/// <summary>
		/// IsSynchronizedWithCurrentItem is a non-nullable bool, read with GetValue&lt;bool&gt; and
		/// the LookUpEditSettingsBase owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsSynchronizedWithCurrentItem")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsSynchronizedWithCurrentItem { get { return GetValue<bool>(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty, value); } }
		/// <summary>
		/// Markup-extension twin of IsSynchronizedWithCurrentItem.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "IsSynchronizedWithCurrentItem")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsSynchronizedWithCurrentItem_Source { get { return GetSource_(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty); } set { SetSource(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty, value); } }
		/// <summary>
		/// ItemsPanel takes a WPF ItemsPanelTemplate, a reference type, and is grouped with the
		/// other Appearance settings.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemsPanel")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Controls.ItemsPanelTemplate ItemsPanel { get { return GetValue<System.Windows.Controls.ItemsPanelTemplate>(LookUpEditSettingsBase.ItemsPanelProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ItemsPanelProperty, value); } }
		/// <summary>
		/// Source variant of ItemsPanel, for giving the panel template as a resource reference or
		/// another markup extension.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemsPanel")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension ItemsPanel_Source { get { return GetSource_(LookUpEditSettingsBase.ItemsPanelProperty); } set { SetSource(LookUpEditSettingsBase.ItemsPanelProperty, value); } }
		/// <summary>
		/// ItemsSource is typed as object, the loosest type in the class. The getter requests
		/// object and any object can be assigned. It belongs to the Data category along with
		/// DisplayMember and ValueMember.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemsSource")]
		[System.ComponentModel.Category("Data")]
		public object ItemsSource { get { return GetValue<object>(LookUpEditSettingsBase.ItemsSourceProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ItemsSourceProperty, value); } }
		/// <summary>
		/// Source twin of ItemsSource, sharing ItemsSourceProperty as its key, so a binding can be
		/// supplied for the item collection.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemsSource")]
		[System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension ItemsSource_Source { get { return GetSource_(LookUpEditSettingsBase.ItemsSourceProperty); } set { SetSource(LookUpEditSettingsBase.ItemsSourceProperty, value); } }
		/// <summary>
		/// ItemTemplate takes a System.Windows.DataTemplate. It and ItemTemplateSelector below use
		/// separate keys and are set independently through this style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.DataTemplate ItemTemplate { get { return GetValue<System.Windows.DataTemplate>(LookUpEditSettingsBase.ItemTemplateProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ItemTemplateProperty, value); } }
		/// <summary>
		/// Markup-extension form of ItemTemplate, keyed by ItemTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source { get { return GetSource_(LookUpEditSettingsBase.ItemTemplateProperty); } set { SetSource(LookUpEditSettingsBase.ItemTemplateProperty, value); } }
		/// <summary>
		/// ItemTemplateSelector is typed as the WPF DataTemplateSelector class and filed under
		/// Appearance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Controls.DataTemplateSelector ItemTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(LookUpEditSettingsBase.ItemTemplateSelectorProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// Source variant of ItemTemplateSelector, keyed by ItemTemplateSelectorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ItemTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Markup.MarkupExtension ItemTemplateSelector_Source { get { return GetSource_(LookUpEditSettingsBase.ItemTemplateSelectorProperty); } set { SetSource(LookUpEditSettingsBase.ItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// SelectItemWithNullValue is a non-nullable bool in Behavior. Although its name mentions
		/// null, the property itself accepts only true or false.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "SelectItemWithNullValue")]
		[System.ComponentModel.Category("Behavior")]
		public bool SelectItemWithNullValue { get { return GetValue<bool>(LookUpEditSettingsBase.SelectItemWithNullValueProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.SelectItemWithNullValueProperty, value); } }
		/// <summary>
		/// Source twin of SelectItemWithNullValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "SelectItemWithNullValue")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension SelectItemWithNullValue_Source { get { return GetSource_(LookUpEditSettingsBase.SelectItemWithNullValueProperty); } set { SetSource(LookUpEditSettingsBase.SelectItemWithNullValueProperty, value); } }
		/// <summary>
		/// SeparatorString is a string setting filed under Behavior rather than Data, read with
		/// GetValue&lt;string&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "SeparatorString")]
		[System.ComponentModel.Category("Behavior")]
		public string SeparatorString { get { return GetValue<string>(LookUpEditSettingsBase.SeparatorStringProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.SeparatorStringProperty, value); } }
		/// <summary>
		/// Markup-extension variant of SeparatorString.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "SeparatorString")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension SeparatorString_Source { get { return GetSource_(LookUpEditSettingsBase.SeparatorStringProperty); } set { SetSource(LookUpEditSettingsBase.SeparatorStringProperty, value); } }
		/// <summary>
		/// ValueMember is the last Data string setting and pairs by category with DisplayMember.
		/// Each has its own key, so the two can name different members.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ValueMember")]
		[System.ComponentModel.Category("Data")]
		public string ValueMember { get { return GetValue<string>(LookUpEditSettingsBase.ValueMemberProperty, typeof(LookUpEditSettingsBase)); } set { SetValue(LookUpEditSettingsBase.ValueMemberProperty, value); } }
		/// <summary>
		/// Source twin of ValueMember, closing the list. To follow the pattern, any further
		/// LookUpEditSettingsBase property added here needs both a value member and a _Source
		/// member, each with matching DXTypedStyleDescription and Category attributes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase), "ValueMember")]
		[System.ComponentModel.Category("Data")]
		public System.Windows.Markup.MarkupExtension ValueMember_Source { get { return GetSource_(LookUpEditSettingsBase.ValueMemberProperty); } set { SetSource(LookUpEditSettingsBase.ValueMemberProperty, value); } }
	}
}
