/*
 * Declares strongly typed style and trigger wrappers for several editor controls and editor
 * settings, so that markup can set their dependency properties through ordinary CLR properties.
 * Each getter passes its dependency property and owner type to the inherited GetValue, and each
 * setter passes the property and the new value to SetValue, so the values live in the inherited
 * base classes and not in these classes. Style classes override GetTargetType to name the type
 * they apply to, and add a _Source twin per property that routes a MarkupExtension through
 * GetSource_ and SetSource. Trigger extension classes carry only plain value properties, and
 * inheritance lets settings types reuse every member of their base.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Internal.TypedStyles;
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    /// <summary>
    /// Trigger setters for properties declared on LookUpEditSettingsBase. The class has no
    /// GetTargetType override and no _Source members, so a trigger can only carry literal values
    /// here. ComboBoxEditSettingsTriggerExtension and FontEditSettingsTriggerExtension derive from
    /// this class, so any member added or removed here also appears on, or vanishes from, those
    /// triggers.
    /// </summary>
    public class LookUpEditSettingsBaseTriggerExtension : PopupBaseEditSettingsTriggerExtension {
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AddNewButtonPlacement")]
        [Category("Behavior")]
        public EditorPlacement? AddNewButtonPlacement {
            // The getter's type argument and the property type are both EditorPlacement?, so a
            // trigger can hold null here as well as any EditorPlacement value.
            get { return GetValue<EditorPlacement?>(LookUpEditSettingsBase.AddNewButtonPlacementProperty, typeof(LookUpEditSettingsBase)); }
            // The setter only forwards the dependency property and the value, so a null assignment
            // goes to SetValue unchanged.
            set { SetValue(LookUpEditSettingsBase.AddNewButtonPlacementProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AllowCollectionView")]
        [Category("Behavior")]
        public bool AllowCollectionView {
            // Each member repeats one pattern: the dependency property and the owner type passed
            // here must match the type and name in the DXTypedStyleDescription attribute above.
            // When copying a member, change all three together, or the member will describe one
            // property and read or write another.
            get { return GetValue<bool>(LookUpEditSettingsBase.AllowCollectionViewProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.AllowCollectionViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AllowItemHighlighting")]
        [Category("Appearance ")]
        public bool AllowItemHighlighting {
            get { return GetValue<bool>(LookUpEditSettingsBase.AllowItemHighlightingProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.AllowItemHighlightingProperty, value); }
        }
        /// <summary>
        /// No Category attribute is applied, unlike most neighbours, so tools that group members by
        /// category place this one in their default group.
        /// </summary>
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AllowLiveDataShaping")]
        public bool AllowLiveDataShaping {
            // Reads and writes LookUpEditSettingsBase.AllowLiveDataShapingProperty through the
            // same inherited GetValue and SetValue pair as the other members.
            get { return GetValue<bool>(LookUpEditSettingsBase.AllowLiveDataShapingProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.AllowLiveDataShapingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AllowRejectUnknownValues")]
        [Category("Behavior")]
        public bool AllowRejectUnknownValues {
            get { return GetValue<bool>(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.AllowRejectUnknownValuesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ApplyItemTemplateToSelectedItem")]
        [Category("Behavior")]
        public bool ApplyItemTemplateToSelectedItem {
            get { return GetValue<bool>(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ApplyItemTemplateToSelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "AutoComplete")]
        [Category("Behavior")]
        public bool AutoComplete {
            get { return GetValue<bool>(LookUpEditSettingsBase.AutoCompleteProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.AutoCompleteProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "DisplayMember")]
        [Category("Data")]
        public string DisplayMember {
            // DisplayMember is a reference type, so null is a possible value on both the getter
            // and the setter.
            get { return GetValue<string>(LookUpEditSettingsBase.DisplayMemberProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.DisplayMemberProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "FilterCondition")]
        [Category("Behavior")]
        public DevExpress.Data.Filtering.FilterCondition? FilterCondition {
            // The type is written with its full namespace because none of the using directives at
            // the top imports DevExpress.Data.Filtering. Being nullable, the property can also
            // carry null.
            get { return GetValue<DevExpress.Data.Filtering.FilterCondition?>(LookUpEditSettingsBase.FilterConditionProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.FilterConditionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "FilterCriteria")]
        [Category("Behavior")]
        public DevExpress.Data.Filtering.CriteriaOperator FilterCriteria {
            // Holds a CriteriaOperator object rather than a text expression, so the type named in
            // GetValue must stay CriteriaOperator for the getter to return that type.
            get { return GetValue<DevExpress.Data.Filtering.CriteriaOperator>(LookUpEditSettingsBase.FilterCriteriaProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.FilterCriteriaProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "FindButtonPlacement")]
        [Category("Behavior")]
        public EditorPlacement? FindButtonPlacement {
            get { return GetValue<EditorPlacement?>(LookUpEditSettingsBase.FindButtonPlacementProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.FindButtonPlacementProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "FindMode")]
        [Category("Behavior")]
        public FindMode? FindMode {
            // The property has the same name as its type FindMode. C# allows this, and here
            // FindMode? names the enum type.
            get { return GetValue<FindMode?>(LookUpEditSettingsBase.FindModeProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.FindModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ImmediatePopup")]
        [Category("Behavior")]
        public bool ImmediatePopup {
            get { return GetValue<bool>(LookUpEditSettingsBase.ImmediatePopupProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ImmediatePopupProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "IncrementalFiltering")]
        [Category("Behavior")]
        public bool? IncrementalFiltering {
            // Unlike the plain bool members in this class, IncrementalFiltering is bool?, so a
            // trigger can also supply null. Keep the type argument as bool? to match.
            get { return GetValue<bool?>(LookUpEditSettingsBase.IncrementalFilteringProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.IncrementalFilteringProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "IsCaseSensitiveFilter")]
        public bool IsCaseSensitiveFilter {
            get { return GetValue<bool>(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.IsCaseSensitiveFilterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "IsCaseSensitiveSearch")]
        [Category("Behavior")]
        public bool IsCaseSensitiveSearch {
            get { return GetValue<bool>(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.IsCaseSensitiveSearchProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "IsSynchronizedWithCurrentItem")]
        [Category("Behavior")]
        public bool IsSynchronizedWithCurrentItem {
            get { return GetValue<bool>(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.IsSynchronizedWithCurrentItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ItemsPanel")]
        [Category("Appearance ")]
        public ItemsPanelTemplate ItemsPanel {
            // Takes an ItemsPanelTemplate from System.Windows.Controls, which the using directives
            // import.
            get { return GetValue<ItemsPanelTemplate>(LookUpEditSettingsBase.ItemsPanelProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ItemsPanelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ItemsSource")]
        [Category("Data")]
        public object ItemsSource {
            // Typed as object, so any value, including a collection or null, passes through to
            // SetValue without a compile-time check.
            get { return GetValue<object>(LookUpEditSettingsBase.ItemsSourceProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ItemsSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ItemTemplate")]
        [Category("Appearance ")]
        public DataTemplate ItemTemplate {
            // ItemTemplate and ItemTemplateSelector are separate dependency properties. Setting
            // one through this class does not touch the other.
            get { return GetValue<DataTemplate>(LookUpEditSettingsBase.ItemTemplateProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ItemTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ItemTemplateSelector")]
        [Category("Appearance ")]
        public DataTemplateSelector ItemTemplateSelector {
            get { return GetValue<DataTemplateSelector>(LookUpEditSettingsBase.ItemTemplateSelectorProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ItemTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "SelectItemWithNullValue")]
        [Category("Behavior")]
        public bool SelectItemWithNullValue {
            get { return GetValue<bool>(LookUpEditSettingsBase.SelectItemWithNullValueProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.SelectItemWithNullValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "SeparatorString")]
        [Category("Behavior")]
        public string SeparatorString {
            // SeparatorString is a string, so null and the empty string are both possible values.
            // This class forwards them as given.
            get { return GetValue<string>(LookUpEditSettingsBase.SeparatorStringProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.SeparatorStringProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LookUpEditSettingsBase), "ValueMember")]
        [Category("Data")]
        public string ValueMember {
            // ValueMember mirrors DisplayMember: the same string type and the same Data category,
            // keyed by its own dependency property.
            get { return GetValue<string>(LookUpEditSettingsBase.ValueMemberProperty, typeof(LookUpEditSettingsBase)); }
            set { SetValue(LookUpEditSettingsBase.ValueMemberProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
    /// <summary>
    /// Style for GradientMultiSlider. Every property comes as a pair: a typed value member and a
    /// _Source member of type MarkupExtension, both keyed by the same dependency property. The
    /// trigger class below also exposes Thumbs, which has no counterpart in this style.
    /// </summary>
    public class GradientMultiSliderStyle : ControlStyle {
        /// <summary>
        /// Overrides GetTargetType to report GradientMultiSlider as the type this style applies to.
        /// Derived style classes in this file override it again with their own type.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(GradientMultiSlider);
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "Brush")]
        public System.Windows.Media.GradientBrush Brush {
            // The brush type is fully qualified as System.Windows.Media.GradientBrush because
            // System.Windows.Media is not among the imported namespaces.
            get { return GetValue<System.Windows.Media.GradientBrush>(GradientMultiSlider.BrushProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "Brush")]
        public MarkupExtension Brush_Source {
            // The _Source getter reads through GetSource_ rather than GetValue, and returns a
            // MarkupExtension instead of a typed value. Both members share the attribute and the
            // dependency property of Brush.
            get { return GetSource_(GradientMultiSlider.BrushProperty); }
            // Stores a markup extension such as a binding for the same dependency property that
            // Brush sets with a literal value.
            set { SetSource(GradientMultiSlider.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "BrushType")]
        public GradientBrushType BrushType {
            // BrushType is a non-nullable enum, so a value read through this getter is always a
            // GradientBrushType member and never null.
            get { return GetValue<GradientBrushType>(GradientMultiSlider.BrushTypeProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.BrushTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "BrushType")]
        public MarkupExtension BrushType_Source {
            get { return GetSource_(GradientMultiSlider.BrushTypeProperty); }
            set { SetSource(GradientMultiSlider.BrushTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumb")]
        public GradientMultiSliderThumb SelectedThumb {
            // SelectedThumb holds a GradientMultiSliderThumb object, the same type whose style and
            // trigger classes follow below.
            get { return GetValue<GradientMultiSliderThumb>(GradientMultiSlider.SelectedThumbProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.SelectedThumbProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumb")]
        public MarkupExtension SelectedThumb_Source {
            get { return GetSource_(GradientMultiSlider.SelectedThumbProperty); }
            set { SetSource(GradientMultiSlider.SelectedThumbProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumbColor")]
        public System.Windows.Media.Color SelectedThumbColor {
            // Color is a struct from System.Windows.Media, so this property cannot be null, unlike
            // Brush.
            get { return GetValue<System.Windows.Media.Color>(GradientMultiSlider.SelectedThumbColorProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.SelectedThumbColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumbColor")]
        public MarkupExtension SelectedThumbColor_Source {
            get { return GetSource_(GradientMultiSlider.SelectedThumbColorProperty); }
            set { SetSource(GradientMultiSlider.SelectedThumbColorProperty, value); }
        }
    }
    /// <summary>
    /// Trigger setters for GradientMultiSlider. There are no _Source members here. Thumbs appears
    /// only in this class, so a trigger can set the thumb collection but the style above cannot.
    /// </summary>
    public class GradientMultiSliderTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "Brush")]
        public System.Windows.Media.GradientBrush Brush {
            get { return GetValue<System.Windows.Media.GradientBrush>(GradientMultiSlider.BrushProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "BrushType")]
        public GradientBrushType BrushType {
            get { return GetValue<GradientBrushType>(GradientMultiSlider.BrushTypeProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.BrushTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumb")]
        public GradientMultiSliderThumb SelectedThumb {
            get { return GetValue<GradientMultiSliderThumb>(GradientMultiSlider.SelectedThumbProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.SelectedThumbProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "SelectedThumbColor")]
        public System.Windows.Media.Color SelectedThumbColor {
            get { return GetValue<System.Windows.Media.Color>(GradientMultiSlider.SelectedThumbColorProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.SelectedThumbColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSlider), "Thumbs")]
        public System.Collections.ObjectModel.ObservableCollection<GradientMultiSliderThumb> Thumbs {
            // The type argument must spell out the full ObservableCollection of
            // GradientMultiSliderThumb to match the property type.
            get { return GetValue<System.Collections.ObjectModel.ObservableCollection<GradientMultiSliderThumb>>(GradientMultiSlider.ThumbsProperty, typeof(GradientMultiSlider)); }
            set { SetValue(GradientMultiSlider.ThumbsProperty, value); }
        }
    }
    /// <summary>
    /// Style for GradientMultiSliderThumb with value and _Source pairs for Color, IsSelected and
    /// Offset. It also exposes two routed events through custom add and remove accessors.
    /// </summary>
    public class GradientMultiSliderThumbStyle : ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(GradientMultiSliderThumb);
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Color")]
        public System.Windows.Media.Color Color {
            get { return GetValue<System.Windows.Media.Color>(GradientMultiSliderThumb.ColorProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Color")]
        public MarkupExtension Color_Source {
            get { return GetSource_(GradientMultiSliderThumb.ColorProperty); }
            set { SetSource(GradientMultiSliderThumb.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "IsSelected")]
        public bool IsSelected {
            get { return GetValue<bool>(GradientMultiSliderThumb.IsSelectedProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "IsSelected")]
        public MarkupExtension IsSelected_Source {
            get { return GetSource_(GradientMultiSliderThumb.IsSelectedProperty); }
            set { SetSource(GradientMultiSliderThumb.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Offset")]
        public double Offset {
            // Offset is a double. Nothing in this class limits its range, so any double, including
            // negative or NaN values, passes straight to SetValue.
            get { return GetValue<double>(GradientMultiSliderThumb.OffsetProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.OffsetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Offset")]
        public MarkupExtension Offset_Source {
            get { return GetSource_(GradientMultiSliderThumb.OffsetProperty); }
            set { SetSource(GradientMultiSliderThumb.OffsetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "ThumbColorChanged")]
        public event RoutedEventHandler ThumbColorChanged {
            // Because the event has custom add and remove accessors, the class keeps no delegate
            // field of its own. Each handler is passed to the inherited AddHandler together with
            // the thumb's routed event identifier.
            add { AddHandler(GradientMultiSliderThumb.ThumbColorChangedEvent, value); }
            // Removal goes through RemoveHandler with the same routed event identifier used in
            // add, so the two accessors must name the same event.
            remove { RemoveHandler(GradientMultiSliderThumb.ThumbColorChangedEvent, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "ThumbPositionChanged")]
        public event RoutedEventHandler ThumbPositionChanged {
            // Follows the same pattern as ThumbColorChanged, keyed by ThumbPositionChangedEvent
            // instead.
            add { AddHandler(GradientMultiSliderThumb.ThumbPositionChangedEvent, value); }
            remove { RemoveHandler(GradientMultiSliderThumb.ThumbPositionChangedEvent, value); }
        }
    }
    /// <summary>
    /// Trigger setters for GradientMultiSliderThumb. It has no event members, and it adds
    /// ActualOffset, which the thumb style above does not expose.
    /// </summary>
    public class GradientMultiSliderThumbTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Color")]
        public System.Windows.Media.Color Color {
            get { return GetValue<System.Windows.Media.Color>(GradientMultiSliderThumb.ColorProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.ColorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "IsSelected")]
        public bool IsSelected {
            get { return GetValue<bool>(GradientMultiSliderThumb.IsSelectedProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "Offset")]
        public double Offset {
            get { return GetValue<double>(GradientMultiSliderThumb.OffsetProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.OffsetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumb), "ActualOffset")]
        public double ActualOffset {
            // ActualOffset is a separate dependency property from Offset. Setting one through this
            // class leaves the other untouched.
            get { return GetValue<double>(GradientMultiSliderThumb.ActualOffsetProperty, typeof(GradientMultiSliderThumb)); }
            set { SetValue(GradientMultiSliderThumb.ActualOffsetProperty, value); }
        }
    }
    /// <summary>
    /// Style for GradientMultiSliderThumbSelector with one value and _Source pair for
    /// SelectedThumb.
    /// </summary>
    public class GradientMultiSliderThumbSelectorStyle : ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(GradientMultiSliderThumbSelector);
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumbSelector), "SelectedThumb")]
        public GradientMultiSliderThumb SelectedThumb {
            // Keyed by GradientMultiSliderThumbSelector.SelectedThumbProperty, not by the
            // GradientMultiSlider property of the same name. The owner type passed to GetValue
            // must stay the selector type.
            get { return GetValue<GradientMultiSliderThumb>(GradientMultiSliderThumbSelector.SelectedThumbProperty, typeof(GradientMultiSliderThumbSelector)); }
            set { SetValue(GradientMultiSliderThumbSelector.SelectedThumbProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumbSelector), "SelectedThumb")]
        public MarkupExtension SelectedThumb_Source {
            get { return GetSource_(GradientMultiSliderThumbSelector.SelectedThumbProperty); }
            set { SetSource(GradientMultiSliderThumbSelector.SelectedThumbProperty, value); }
        }
    }
    /// <summary>
    /// Trigger setters for GradientMultiSliderThumbSelector. It adds SelectedThumbColor, which the
    /// selector style above lacks.
    /// </summary>
    public class GradientMultiSliderThumbSelectorTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumbSelector), "SelectedThumb")]
        public GradientMultiSliderThumb SelectedThumb {
            get { return GetValue<GradientMultiSliderThumb>(GradientMultiSliderThumbSelector.SelectedThumbProperty, typeof(GradientMultiSliderThumbSelector)); }
            set { SetValue(GradientMultiSliderThumbSelector.SelectedThumbProperty, value); }
        }
        [DXTypedStyleDescription(typeof(GradientMultiSliderThumbSelector), "SelectedThumbColor")]
        public System.Windows.Media.Color SelectedThumbColor {
            // Reads the selector's own SelectedThumbColorProperty, which is distinct from the
            // GradientMultiSlider property of the same name.
            get { return GetValue<System.Windows.Media.Color>(GradientMultiSliderThumbSelector.SelectedThumbColorProperty, typeof(GradientMultiSliderThumbSelector)); }
            set { SetValue(GradientMultiSliderThumbSelector.SelectedThumbColorProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    /// <summary>
    /// Adds no members. It only retargets the inherited LookUpEditSettingsBaseStyle to
    /// ComboBoxEditSettings, so every property comes from the base style.
    /// </summary>
    public class ComboBoxEditSettingsStyle : LookUpEditSettingsBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(ComboBoxEditSettings);
        }
    }
    /// <summary>
    /// Empty subclass: all of its setters are inherited from
    /// LookUpEditSettingsBaseTriggerExtension. It exists as a distinct type that
    /// FontEditSettingsTriggerExtension builds on.
    /// </summary>
    public class ComboBoxEditSettingsTriggerExtension : LookUpEditSettingsBaseTriggerExtension {
    }
}
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    /// <summary>
    /// Derives from ComboBoxEditSettingsStyle, so it carries every lookup settings property, adds
    /// AllowConfirmFontUseDialog, and overrides GetTargetType once more to name FontEditSettings.
    /// </summary>
    public class FontEditSettingsStyle : ComboBoxEditSettingsStyle {
        protected override System.Type GetTargetType() {
            // This override replaces the ComboBoxEditSettings target inherited from the parent
            // style, so this style reports FontEditSettings.
            return typeof(FontEditSettings);
        }
        [DXTypedStyleDescription(typeof(FontEditSettings), "AllowConfirmFontUseDialog")]
        public bool AllowConfirmFontUseDialog {
            // Keyed by FontEditSettings.AllowConfirmFontUseDialogProperty, with FontEditSettings
            // as the owner type, rather than by a base settings type.
            get { return GetValue<bool>(FontEditSettings.AllowConfirmFontUseDialogProperty, typeof(FontEditSettings)); }
            set { SetValue(FontEditSettings.AllowConfirmFontUseDialogProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FontEditSettings), "AllowConfirmFontUseDialog")]
        public MarkupExtension AllowConfirmFontUseDialog_Source {
            // This _Source member targets the same dependency property as
            // AllowConfirmFontUseDialog above, letting markup supply a MarkupExtension instead of
            // a literal bool.
            get { return GetSource_(FontEditSettings.AllowConfirmFontUseDialogProperty); }
            set { SetSource(FontEditSettings.AllowConfirmFontUseDialogProperty, value); }
        }
    }
    /// <summary>
    /// Extends the combo box trigger chain with one font-specific setter. It therefore also
    /// inherits every LookUpEditSettingsBase trigger member.
    /// </summary>
    public class FontEditSettingsTriggerExtension : ComboBoxEditSettingsTriggerExtension {
        [DXTypedStyleDescription(typeof(FontEditSettings), "AllowConfirmFontUseDialog")]
        public bool AllowConfirmFontUseDialog {
            get { return GetValue<bool>(FontEditSettings.AllowConfirmFontUseDialogProperty, typeof(FontEditSettings)); }
            set { SetValue(FontEditSettings.AllowConfirmFontUseDialogProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Style for InplaceBaseEdit, built on ChromeStyle, which is named with its full namespace
    /// because that namespace is not imported. It exposes value and _Source pairs for EditCoreStyle
    /// and EditValue.
    /// </summary>
    public class InplaceBaseEditStyle : DevExpress.Xpf.Core.Native.TypedStyles.ChromeStyle {
        protected override System.Type GetTargetType() {
            // Reports InplaceBaseEdit as the target type for this style.
            return typeof(InplaceBaseEdit);
        }
        [DXTypedStyleDescription(typeof(InplaceBaseEdit), "EditCoreStyle")]
        public Style EditCoreStyle {
            // The value here is itself a Style object, stored in the
            // InplaceBaseEdit.EditCoreStyleProperty dependency property.
            get { return GetValue<Style>(InplaceBaseEdit.EditCoreStyleProperty, typeof(InplaceBaseEdit)); }
            set { SetValue(InplaceBaseEdit.EditCoreStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(InplaceBaseEdit), "EditCoreStyle")]
        public MarkupExtension EditCoreStyle_Source {
            get { return GetSource_(InplaceBaseEdit.EditCoreStyleProperty); }
            set { SetSource(InplaceBaseEdit.EditCoreStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(InplaceBaseEdit), "EditValue")]
        public object EditValue {
            // EditValue is typed as object, so values of any type, or null, pass through to
            // SetValue unchecked.
            get { return GetValue<object>(InplaceBaseEdit.EditValueProperty, typeof(InplaceBaseEdit)); }
            set { SetValue(InplaceBaseEdit.EditValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(InplaceBaseEdit), "EditValue")]
        public MarkupExtension EditValue_Source {
            // Returns the markup extension stored for EditValueProperty via GetSource_, as a
            // counterpart to the literal value exposed by EditValue.
            get { return GetSource_(InplaceBaseEdit.EditValueProperty); }
            set { SetSource(InplaceBaseEdit.EditValueProperty, value); }
        }
    }
}
