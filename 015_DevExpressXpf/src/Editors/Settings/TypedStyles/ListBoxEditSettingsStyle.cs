/*
 * Typed style for ListBoxEditSettings that exposes each settings dependency property in two ways:
 * as a strongly typed CLR property and as a MarkupExtension-valued twin whose name ends in
 * _Source. A typed getter reads through the generic GetValue helper, passing the property key and
 * ListBoxEditSettings as the owner type, and its setter passes the value to SetValue. A _Source
 * pair goes through GetSource_ and SetSource with the same key. GetTargetType ties the style to
 * ListBoxEditSettings. The Category and DXTypedStyleDescription attributes label each member with
 * its owner type and property name.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    using DevExpress.Data.Filtering;
    using DevExpress.Xpf.TypedStyles;
    using System;
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    
    
    public class ListBoxEditSettingsStyle : BaseEditSettingsStyle {
        
        /// <summary>
        /// Returns the settings type rather than an editor control, matching the keys below, which
        /// all belong to ListBoxEditSettings.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(ListBoxEditSettings);
        }
        
        /// <summary>
        /// Typed accessor for AllowCollectionViewProperty. The getter calls GetValue&lt;bool&gt;
        /// with the key and the owner type, and the setter forwards the bool to SetValue without
        /// any checks.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowCollectionView")]
        public bool AllowCollectionView {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.AllowCollectionViewProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.AllowCollectionViewProperty, value);
            }
        }
        
        /// <summary>
        /// Twin of AllowCollectionView over the same key. It takes a MarkupExtension, such as a
        /// Binding, through SetSource instead of a literal bool, and reads it back through
        /// GetSource_.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowCollectionView")]
        public MarkupExtension AllowCollectionView_Source {
            get {
                return GetSource_(ListBoxEditSettings.AllowCollectionViewProperty);
            }
            set {
                SetSource(ListBoxEditSettings.AllowCollectionViewProperty, value);
            }
        }
        
        /// <summary>
        /// Follows the same GetValue&lt;bool&gt;/SetValue path as AllowCollectionView; only the
        /// dependency property key is different.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowLiveDataShaping")]
        public bool AllowLiveDataShaping {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.AllowLiveDataShapingProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.AllowLiveDataShapingProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for AllowLiveDataShapingProperty, routed through GetSource_ and
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowLiveDataShaping")]
        [Category("Behavior")]
        public MarkupExtension AllowLiveDataShaping_Source {
            get {
                return GetSource_(ListBoxEditSettings.AllowLiveDataShapingProperty);
            }
            set {
                SetSource(ListBoxEditSettings.AllowLiveDataShapingProperty, value);
            }
        }
        
        /// <summary>
        /// Another bool accessor. Because the generic argument is a value type, the getter returns
        /// true or false and never null.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowRejectUnknownValues")]
        [Category("Behavior")]
        public bool AllowRejectUnknownValues {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.AllowRejectUnknownValuesProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.AllowRejectUnknownValuesProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for AllowRejectUnknownValuesProperty, sharing its key with the
        /// typed member above.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowRejectUnknownValues")]
        [Category("Behavior")]
        public MarkupExtension AllowRejectUnknownValues_Source {
            get {
                return GetSource_(ListBoxEditSettings.AllowRejectUnknownValuesProperty);
            }
            set {
                SetSource(ListBoxEditSettings.AllowRejectUnknownValuesProperty, value);
            }
        }
        
        /// <summary>
        /// String that names a member of the items. A null or empty string is passed straight to
        /// SetValue, because this wrapper does no validation.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "DisplayMember")]
        public string DisplayMember {
            get {
                return this.GetValue<string>(ListBoxEditSettings.DisplayMemberProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.DisplayMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Lets DisplayMember be given as a MarkupExtension, for example a Binding, rather than a
        /// fixed string.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "DisplayMember")]
        [Category("Data")]
        public MarkupExtension DisplayMember_Source {
            get {
                return GetSource_(ListBoxEditSettings.DisplayMemberProperty);
            }
            set {
                SetSource(ListBoxEditSettings.DisplayMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Holds a CriteriaOperator, the filter expression type from DevExpress.Data.Filtering. The
        /// object goes to SetValue as given; nothing here parses or validates it.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "FilterCriteria")]
        public CriteriaOperator FilterCriteria {
            get {
                return this.GetValue<CriteriaOperator>(ListBoxEditSettings.FilterCriteriaProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.FilterCriteriaProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for FilterCriteriaProperty, read with GetSource_ and written with
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "FilterCriteria")]
        [Category("Behavior")]
        public MarkupExtension FilterCriteria_Source {
            get {
                return GetSource_(ListBoxEditSettings.FilterCriteriaProperty);
            }
            set {
                SetSource(ListBoxEditSettings.FilterCriteriaProperty, value);
            }
        }
        
        /// <summary>
        /// Bool accessor for IsSynchronizedWithCurrentItemProperty, read and written the same way
        /// as the other bool members.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "IsSynchronizedWithCurrentItem")]
        public bool IsSynchronizedWithCurrentItem {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.IsSynchronizedWithCurrentItemProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.IsSynchronizedWithCurrentItemProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for IsSynchronizedWithCurrentItemProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "IsSynchronizedWithCurrentItem")]
        public MarkupExtension IsSynchronizedWithCurrentItem_Source {
            get {
                return GetSource_(ListBoxEditSettings.IsSynchronizedWithCurrentItemProperty);
            }
            set {
                SetSource(ListBoxEditSettings.IsSynchronizedWithCurrentItemProperty, value);
            }
        }
        
        /// <summary>
        /// A WPF ItemsPanelTemplate, the template for the panel that holds the items. It is filed
        /// under the same Appearance category string as the item template members.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsPanel")]
        [Category("Appearance ")]
        public ItemsPanelTemplate ItemsPanel {
            get {
                return this.GetValue<ItemsPanelTemplate>(ListBoxEditSettings.ItemsPanelProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemsPanelProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for ItemsPanelProperty, so the panel template can come from a
        /// resource reference.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsPanel")]
        [Category("Appearance ")]
        public MarkupExtension ItemsPanel_Source {
            get {
                return GetSource_(ListBoxEditSettings.ItemsPanelProperty);
            }
            set {
                SetSource(ListBoxEditSettings.ItemsPanelProperty, value);
            }
        }
        
        /// <summary>
        /// Typed as Object, so any value compiles here. Nothing in this wrapper checks that the
        /// value is enumerable before it reaches SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsSource")]
        [Category("Data")]
        public Object ItemsSource {
            get {
                return this.GetValue<Object>(ListBoxEditSettings.ItemsSourceProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemsSourceProperty, value);
            }
        }
        
        /// <summary>
        /// Lets ItemsSource be supplied as a MarkupExtension, such as a Binding, instead of a fixed
        /// object.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsSource")]
        [Category("Data")]
        public MarkupExtension ItemsSource_Source {
            get {
                return GetSource_(ListBoxEditSettings.ItemsSourceProperty);
            }
            set {
                SetSource(ListBoxEditSettings.ItemsSourceProperty, value);
            }
        }
        
        /// <summary>
        /// Item DataTemplate, forwarded to SetValue unchanged.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemTemplate")]
        public DataTemplate ItemTemplate {
            get {
                return this.GetValue<DataTemplate>(ListBoxEditSettings.ItemTemplateProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for ItemTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemTemplate")]
        [Category("Appearance ")]
        public MarkupExtension ItemTemplate_Source {
            get {
                return GetSource_(ListBoxEditSettings.ItemTemplateProperty);
            }
            set {
                SetSource(ListBoxEditSettings.ItemTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// A DataTemplateSelector and ItemTemplate can both be set in one style. This class applies
        /// no precedence between them; it only forwards each value under its own key.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemTemplateSelector")]
        public DataTemplateSelector ItemTemplateSelector {
            get {
                return this.GetValue<DataTemplateSelector>(ListBoxEditSettings.ItemTemplateSelectorProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemTemplateSelectorProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for ItemTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemTemplateSelector")]
        [Category("Appearance ")]
        public MarkupExtension ItemTemplateSelector_Source {
            get {
                return GetSource_(ListBoxEditSettings.ItemTemplateSelectorProperty);
            }
            set {
                SetSource(ListBoxEditSettings.ItemTemplateSelectorProperty, value);
            }
        }
        
        /// <summary>
        /// Uses the WPF SelectionMode enum (Single, Multiple or Extended). It is a value type, so
        /// the getter returns an enum value and never null.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "SelectionMode")]
        public SelectionMode SelectionMode {
            get {
                return this.GetValue<SelectionMode>(ListBoxEditSettings.SelectionModeProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.SelectionModeProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for SelectionModeProperty, read with GetSource_ and written with
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "SelectionMode")]
        [Category("Behavior")]
        public MarkupExtension SelectionMode_Source {
            get {
                return GetSource_(ListBoxEditSettings.SelectionModeProperty);
            }
            set {
                SetSource(ListBoxEditSettings.SelectionModeProperty, value);
            }
        }
        
        /// <summary>
        /// Bool accessor for SelectItemWithNullValueProperty, with the same
        /// GetValue&lt;bool&gt;/SetValue path as the other flags.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "SelectItemWithNullValue")]
        public bool SelectItemWithNullValue {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.SelectItemWithNullValueProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.SelectItemWithNullValueProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for SelectItemWithNullValueProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "SelectItemWithNullValue")]
        public MarkupExtension SelectItemWithNullValue_Source {
            get {
                return GetSource_(ListBoxEditSettings.SelectItemWithNullValueProperty);
            }
            set {
                SetSource(ListBoxEditSettings.SelectItemWithNullValueProperty, value);
            }
        }
        
        /// <summary>
        /// Paired with DisplayMember in the Data category. Both are plain strings passed to
        /// SetValue without checks.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ValueMember")]
        public string ValueMember {
            get {
                return this.GetValue<string>(ListBoxEditSettings.ValueMemberProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ValueMemberProperty, value);
            }
        }
        
        /// <summary>
        /// MarkupExtension twin for ValueMemberProperty. It is the last _Source pair; each typed
        /// member in this class has exactly one such twin.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ValueMember")]
        public MarkupExtension ValueMember_Source {
            get {
                return GetSource_(ListBoxEditSettings.ValueMemberProperty);
            }
            set {
                SetSource(ListBoxEditSettings.ValueMemberProperty, value);
            }
        }
    }
}
