/*
 * Describes a style for an ItemsControl as typed CLR properties, with one pair of properties for
 * each ItemsControl dependency property it exposes. In each pair, the plain member reads through
 * GetValue<T>(property, typeof(ItemsControl)) and writes through SetValue. The member ending in
 * _Source reads through GetSource_ and writes through SetSource, and it holds a MarkupExtension
 * for the same dependency property instead of a literal. The inherited helpers decide how the
 * entries are stored and what happens when both halves of a pair are set.
 * HeaderedItemsControlStyle and TreeViewItemStyle derive from this class and inherit every pair.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Collections;
using System.Windows.Data;
using System.ComponentModel;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles {
    public class ItemsControlStyle : ControlStyle {
        /// <summary>
        /// Returns ItemsControl, but subclasses replace it, so a TreeViewItemStyle instance never
        /// reaches this override.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ItemsControl); }

        /// <summary>
        /// AlternationCount drives ItemsControl.AlternationIndex on the containers. With a count of
        /// 3, successive containers get indexes 0, 1, 2, 0, 1 and so on. With 0, the default, no
        /// alternation happens.
        /// </summary>
        [Category("Content"), Description("Gets or sets the number of alternating item containers in the \"System.Windows.Controls.ItemsControl\" , which enables alternating containers to have a unique appearance. ")]
        public int AlternationCount {
            get { return GetValue<int>(ItemsControl.AlternationCountProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.AlternationCountProperty, value); }
        }
        /// <summary>
        /// AlternationCount_Source lets a markup extension supply the count instead of a literal
        /// int, under the same AlternationCountProperty key.
        /// </summary>
        [Category("Content"), Description("Gets or sets the number of alternating item containers in the \"System.Windows.Controls.ItemsControl\" , which enables alternating containers to have a unique appearance. ")]
        public MarkupExtension AlternationCount_Source {
            get { return GetSource_(ItemsControl.AlternationCountProperty); }
            set { SetSource(ItemsControl.AlternationCountProperty, value); }
        }
        /// <summary>
        /// WPF rejects an ItemsControl that has both DisplayMemberPath and ItemTemplate set, so a
        /// style should not fill both, whether as values or through their _Source members.
        /// </summary>
        [Category("Content"), Description("Gets or sets a path to a value on the source object to serve as the visual representation of the object.  ")]
        public string DisplayMemberPath {
            get { return GetValue<string>(ItemsControl.DisplayMemberPathProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.DisplayMemberPathProperty, value); }
        }
        /// <summary>
        /// DisplayMemberPath_Source targets the same DisplayMemberPathProperty key, so the
        /// ItemTemplate conflict above applies to it as well.
        /// </summary>
        [Category("Content"), Description("Gets or sets a path to a value on the source object to serve as the visual representation of the object.  ")]
        public MarkupExtension DisplayMemberPath_Source {
            get { return GetSource_(ItemsControl.DisplayMemberPathProperty); }
            set { SetSource(ItemsControl.DisplayMemberPathProperty, value); }
        }
        /// <summary>
        /// GroupStyleSelector is a delegate type, so the stored value is a method that takes a
        /// CollectionViewGroup and its nesting level and returns a GroupStyle.
        /// </summary>
        [Category("Content"), Description("Gets or sets a method that enables you to provide custom selection logic for a \"System.Windows.Controls.GroupStyle\"  to apply to each group in a collection.  ")]
        public System.Windows.Controls.GroupStyleSelector GroupStyleSelector {
            get { return GetValue<System.Windows.Controls.GroupStyleSelector>(ItemsControl.GroupStyleSelectorProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.GroupStyleSelectorProperty, value); }
        }
        [Category("Content"), Description("Gets or sets a method that enables you to provide custom selection logic for a \"System.Windows.Controls.GroupStyle\"  to apply to each group in a collection.  ")]
        public MarkupExtension GroupStyleSelector_Source {
            get { return GetSource_(ItemsControl.GroupStyleSelectorProperty); }
            set { SetSource(ItemsControl.GroupStyleSelectorProperty, value); }
        }
        /// <summary>
        /// Case sensitivity only affects text search while IsTextSearchEnabled is true; the two are
        /// separate keys, and nothing here links them.
        /// </summary>
        [Description("Gets or sets a value that indicates whether case is a condition when searching for items.")]
        public bool IsTextSearchCaseSensitive {
            get { return GetValue<bool>(ItemsControl.IsTextSearchCaseSensitiveProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.IsTextSearchCaseSensitiveProperty, value); }
        }
        [Description("Gets or sets a value that indicates whether case is a condition when searching for items.")]
        public MarkupExtension IsTextSearchCaseSensitive_Source {
            get { return GetSource_(ItemsControl.IsTextSearchCaseSensitiveProperty); }
            set { SetSource(ItemsControl.IsTextSearchCaseSensitiveProperty, value); }
        }
        [Description("Gets or sets a value that indicates whether \"System.Windows.Controls.TextSearch\"  is enabled on the \"System.Windows.Controls.ItemsControl\"  instance.  ")]
        public bool IsTextSearchEnabled {
            get { return GetValue<bool>(ItemsControl.IsTextSearchEnabledProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.IsTextSearchEnabledProperty, value); }
        }
        [Description("Gets or sets a value that indicates whether \"System.Windows.Controls.TextSearch\"  is enabled on the \"System.Windows.Controls.ItemsControl\"  instance.  ")]
        public MarkupExtension IsTextSearchEnabled_Source {
            get { return GetSource_(ItemsControl.IsTextSearchEnabledProperty); }
            set { SetSource(ItemsControl.IsTextSearchEnabledProperty, value); }
        }
        /// <summary>
        /// A BindingGroup lets several bindings validate and commit together; here it is only
        /// stored under ItemBindingGroupProperty.
        /// </summary>
        [Category("Content"), Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is copied to each item in the \"System.Windows.Controls.ItemsControl\" .")]
        public System.Windows.Data.BindingGroup ItemBindingGroup {
            get { return GetValue<System.Windows.Data.BindingGroup>(ItemsControl.ItemBindingGroupProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemBindingGroupProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is copied to each item in the \"System.Windows.Controls.ItemsControl\" .")]
        public MarkupExtension ItemBindingGroup_Source {
            get { return GetSource_(ItemsControl.ItemBindingGroupProperty); }
            set { SetSource(ItemsControl.ItemBindingGroupProperty, value); }
        }
        /// <summary>
        /// When ItemContainerStyle and ItemContainerStyleSelector are both set on the control, WPF
        /// applies ItemContainerStyle and ignores the selector.
        /// </summary>
        [Category("Content"), Description("Gets or sets the \"System.Windows.Style\"  that is applied to the container element generated for each item.  ")]
        public Style ItemContainerStyle {
            get { return GetValue<Style>(ItemsControl.ItemContainerStyleProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemContainerStyleProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the \"System.Windows.Style\"  that is applied to the container element generated for each item.  ")]
        public MarkupExtension ItemContainerStyle_Source {
            get { return GetSource_(ItemsControl.ItemContainerStyleProperty); }
            set { SetSource(ItemsControl.ItemContainerStyleProperty, value); }
        }
        /// <summary>
        /// The StyleSelector's SelectStyle is called with each item and its container, and only
        /// when no ItemContainerStyle is in effect.
        /// </summary>
        [Category("Content"), Description("Gets or sets custom style-selection logic for a style that can be applied to each generated container element.  ")]
        public StyleSelector ItemContainerStyleSelector {
            get { return GetValue<StyleSelector>(ItemsControl.ItemContainerStyleSelectorProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemContainerStyleSelectorProperty, value); }
        }
        [Category("Content"), Description("Gets or sets custom style-selection logic for a style that can be applied to each generated container element.  ")]
        public MarkupExtension ItemContainerStyleSelector_Source {
            get { return GetSource_(ItemsControl.ItemContainerStyleSelectorProperty); }
            set { SetSource(ItemsControl.ItemContainerStyleSelectorProperty, value); }
        }
        /// <summary>
        /// ItemsPanel holds an ItemsPanelTemplate rather than a Panel; WPF builds a separate panel
        /// from it for each ItemsControl, so one value can serve many controls.
        /// </summary>
        [Description("Gets or sets the template that defines the panel that controls the layout of items.  ")]
        public ItemsPanelTemplate ItemsPanel {
            get { return GetValue<ItemsPanelTemplate>(ItemsControl.ItemsPanelProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemsPanelProperty, value); }
        }
        /// <summary>
        /// ItemsPanel_Source supplies the same template through a markup extension under the
        /// ItemsPanelProperty key.
        /// </summary>
        [Description("Gets or sets the template that defines the panel that controls the layout of items.  ")]
        public MarkupExtension ItemsPanel_Source {
            get { return GetSource_(ItemsControl.ItemsPanelProperty); }
            set { SetSource(ItemsControl.ItemsPanelProperty, value); }
        }
        /// <summary>
        /// Once ItemsSource is non-null, WPF makes the control's Items collection read-only.
        /// Setting ItemsSource while Items already holds entries raises an
        /// InvalidOperationException, and setting it back to null returns the control to using
        /// Items.
        /// </summary>
        [Category("Content"), Description("Gets or sets a collection used to generate the content of the \"System.Windows.Controls.ItemsControl\" .  ")]
        public IEnumerable ItemsSource {
            get { return GetValue<IEnumerable>(ItemsControl.ItemsSourceProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemsSourceProperty, value); }
        }
        /// <summary>
        /// ItemsSource_Source accepts a MarkupExtension for the collection, whereas ItemsSource
        /// only takes an IEnumerable instance.
        /// </summary>
        [Category("Content"), Description("Gets or sets a collection used to generate the content of the \"System.Windows.Controls.ItemsControl\" .  ")]
        public MarkupExtension ItemsSource_Source {
            get { return GetSource_(ItemsControl.ItemsSourceProperty); }
            set { SetSource(ItemsControl.ItemsSourceProperty, value); }
        }
        /// <summary>
        /// No format check happens here; the string goes to SetValue as given.
        /// </summary>
        [Category("Content"), Description("Gets or sets a composite string that specifies how to format the items in the \"System.Windows.Controls.ItemsControl\"  if they are displayed as strings.")]
        public string ItemStringFormat {
            get { return GetValue<string>(ItemsControl.ItemStringFormatProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemStringFormatProperty, value); }
        }
        [Category("Content"), Description("Gets or sets a composite string that specifies how to format the items in the \"System.Windows.Controls.ItemsControl\"  if they are displayed as strings.")]
        public MarkupExtension ItemStringFormat_Source {
            get { return GetSource_(ItemsControl.ItemStringFormatProperty); }
            set { SetSource(ItemsControl.ItemStringFormatProperty, value); }
        }
        /// <summary>
        /// When ItemTemplate and ItemTemplateSelector are both set on the control, WPF uses
        /// ItemTemplate and ignores the selector.
        /// </summary>
        [Category("Content"), Description("Gets or sets the \"System.Windows.DataTemplate\"  used to display each item.  ")]
        public DataTemplate ItemTemplate {
            get { return GetValue<DataTemplate>(ItemsControl.ItemTemplateProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemTemplateProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the \"System.Windows.DataTemplate\"  used to display each item.  ")]
        public MarkupExtension ItemTemplate_Source {
            get { return GetSource_(ItemsControl.ItemTemplateProperty); }
            set { SetSource(ItemsControl.ItemTemplateProperty, value); }
        }
        /// <summary>
        /// The DataTemplateSelector's SelectTemplate is called with each item and its container to
        /// choose that item's template.
        /// </summary>
        [Category("Content"), Description("Gets or sets the custom logic for choosing a template used to display each item.  ")]
        public DataTemplateSelector ItemTemplateSelector {
            get { return GetValue<DataTemplateSelector>(ItemsControl.ItemTemplateSelectorProperty, typeof(ItemsControl)); }
            set { SetValue(ItemsControl.ItemTemplateSelectorProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the custom logic for choosing a template used to display each item.  ")]
        public MarkupExtension ItemTemplateSelector_Source {
            get { return GetSource_(ItemsControl.ItemTemplateSelectorProperty); }
            set { SetSource(ItemsControl.ItemTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// A parameterless constructor lets XAML create the style as an object element.
        /// </summary>
        public ItemsControlStyle() {}
    }
}
