/*
 * Trigger-side counterpart of ListBoxEditSettingsStyle. It exposes the same ListBoxEditSettings
 * properties as typed CLR members, each read with GetValue<T> plus the owner type and written with
 * SetValue. It has no _Source twins and no GetTargetType override. Because it uses the same
 * dependency property keys as the style class, a trigger member and a style member with the same
 * name refer to one property.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    using DevExpress.Data.Filtering;
    using DevExpress.Xpf.TypedStyles;
    using System;
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    
    
    /// <summary>
    /// Builds on BaseEditSettingsTriggerExtension. Each member below maps exactly one
    /// ListBoxEditSettings key to a typed accessor, and the Category and description attributes
    /// match those on the style class.
    /// </summary>
    public class ListBoxEditSettingsTriggerExtension : BaseEditSettingsTriggerExtension {
        
        /// <summary>
        /// Bool accessor for AllowCollectionViewProperty. It is a value type, so the getter returns
        /// true or false and never null.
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
        /// Same GetValue&lt;bool&gt;/SetValue path as AllowCollectionView, keyed by
        /// AllowLiveDataShapingProperty.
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
        /// Bool accessor for AllowRejectUnknownValuesProperty, with no checks in either direction.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "AllowRejectUnknownValues")]
        public bool AllowRejectUnknownValues {
            get {
                return this.GetValue<bool>(ListBoxEditSettings.AllowRejectUnknownValuesProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.AllowRejectUnknownValuesProperty, value);
            }
        }
        
        /// <summary>
        /// String member name. Null or empty strings go to SetValue unchanged by this wrapper.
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
        /// CriteriaOperator filter expression, passed to SetValue as given without being parsed or
        /// checked.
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
        /// Bool accessor for IsSynchronizedWithCurrentItemProperty, following the same pattern as
        /// the other flags.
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
        /// WPF ItemsPanelTemplate accessor, keyed by ItemsPanelProperty.
        /// </summary>
        [Category("Appearance ")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsPanel")]
        public ItemsPanelTemplate ItemsPanel {
            get {
                return this.GetValue<ItemsPanelTemplate>(ListBoxEditSettings.ItemsPanelProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemsPanelProperty, value);
            }
        }
        
        /// <summary>
        /// Typed as Object, so any value compiles. This wrapper does not check that the value is a
        /// collection.
        /// </summary>
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ListBoxEditSettings), "ItemsSource")]
        public Object ItemsSource {
            get {
                return this.GetValue<Object>(ListBoxEditSettings.ItemsSourceProperty, typeof(ListBoxEditSettings));
            }
            set {
                SetValue(ListBoxEditSettings.ItemsSourceProperty, value);
            }
        }
        
        /// <summary>
        /// Item DataTemplate accessor. Like ItemTemplateSelector below it, it is forwarded
        /// independently, with no precedence rule applied here.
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
        /// DataTemplateSelector accessor, keyed by ItemTemplateSelectorProperty.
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
        /// WPF SelectionMode enum. The getter's generic argument is a value type, so it returns an
        /// enum value, never null.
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
        /// Bool accessor for SelectItemWithNullValueProperty.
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
        /// String member name, paired with DisplayMember and forwarded unchecked to SetValue.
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
    }
}
