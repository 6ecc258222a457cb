/*
 * Exposes ItemsControl's dependency properties as typed properties on a trigger extension derived
 * from ControlTriggerExtension, and serves as the base for the headered and tree-view variants.
 * Every accessor is one call to the inherited GetValue or SetValue, with the ItemsControl key and
 * ItemsControl as owner type. Nothing is stored or validated here. The Description and Category
 * attributes only feed property browsers and designers; they do not change which values are read
 * or written.
 */
namespace System.Windows.Controls.TypedStyles {
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Utils.Themes;
	using DevExpress.Xpf.PropertyGrid;
	using DevExpress.Xpf.TypedStyles;
	using System.Runtime.CompilerServices;
	using DevExpress.Mvvm.UI;
	using System.Collections;
	using System.ComponentModel;
	using System.Diagnostics.CodeAnalysis;
	using System.Windows;
	using System.Windows.Controls.Primitives;
	using System.Windows.Data;
	using System.Windows.Markup;


	public class ItemsControlTriggerExtension : ControlTriggerExtension {
		/// <summary>
		/// In WPF each generated container gets ItemsControl.AlternationIndex, which cycles from 0
		/// to AlternationCount - 1. With a count of 3, items 0 to 4 get 0, 1, 2, 0, 1. The default
		/// of 0 turns alternation off.
		/// </summary>
		[Description("Gets or sets the number of alternating item containers in the \"System.Windows.Controls.ItemsControl\" , which enables alternating containers to have a unique appearance. ")]
		[System.ComponentModel.Category("Content")]
		public int AlternationCount  {
			get { return GetValue<int>(ItemsControl.AlternationCountProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.AlternationCountProperty, value); }
		}
		/// <summary>
		/// WPF throws InvalidOperationException when an ItemsControl has both DisplayMemberPath and
		/// ItemTemplate set. No code here prevents setting both through this extension.
		/// </summary>
		[Description("Gets or sets a path to a value on the source object to serve as the visual representation of the object.  ")]
		[System.ComponentModel.Category("Content")]
		public string DisplayMemberPath  {
			get { return GetValue<string>(ItemsControl.DisplayMemberPathProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.DisplayMemberPathProperty, value); }
		}
		[Description("Gets or sets a method that enables you to provide custom selection logic for a \"System.Windows.Controls.GroupStyle\"  to apply to each group in a collection.  ")]
		[System.ComponentModel.Category("Content")]
		public GroupStyleSelector GroupStyleSelector  {
			get { return GetValue<GroupStyleSelector>(ItemsControl.GroupStyleSelectorProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.GroupStyleSelectorProperty, value); }
		}
		[Description("Gets or sets a value that indicates whether case is a condition when searching for items.")]
		public bool IsTextSearchCaseSensitive  {
			get { return GetValue<bool>(ItemsControl.IsTextSearchCaseSensitiveProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.IsTextSearchCaseSensitiveProperty, value); }
		}
		[Description("Gets or sets a value that indicates whether \"System.Windows.Controls.TextSearch\"  is enabled on the \"System.Windows.Controls.ItemsControl\"  instance.  ")]
		public bool IsTextSearchEnabled  {
			get { return GetValue<bool>(ItemsControl.IsTextSearchEnabledProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.IsTextSearchEnabledProperty, value); }
		}
		[Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is copied to each item in the \"System.Windows.Controls.ItemsControl\" .")]
		[System.ComponentModel.Category("Content")]
		public BindingGroup ItemBindingGroup  {
			get { return GetValue<BindingGroup>(ItemsControl.ItemBindingGroupProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemBindingGroupProperty, value); }
		}
		[System.ComponentModel.Category("Content")]
		[Description("Gets or sets the \"System.Windows.Style\"  that is applied to the container element generated for each item.  ")]
		public Style ItemContainerStyle  {
			get { return GetValue<Style>(ItemsControl.ItemContainerStyleProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemContainerStyleProperty, value); }
		}
		/// <summary>
		/// WPF consults ItemContainerStyleSelector only while ItemContainerStyle is null; a set
		/// style wins.
		/// </summary>
		[System.ComponentModel.Category("Content")]
		[Description("Gets or sets custom style-selection logic for a style that can be applied to each generated container element.  ")]
		public StyleSelector ItemContainerStyleSelector  {
			get { return GetValue<StyleSelector>(ItemsControl.ItemContainerStyleSelectorProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemContainerStyleSelectorProperty, value); }
		}
		[Description("Gets or sets the template that defines the panel that controls the layout of items.  ")]
		public ItemsPanelTemplate ItemsPanel  {
			get { return GetValue<ItemsPanelTemplate>(ItemsControl.ItemsPanelProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemsPanelProperty, value); }
		}
		/// <summary>
		/// In WPF, setting ItemsSource while Items holds directly added items throws, and Items is
		/// read-only while ItemsSource is in use. Setting ItemsSource back to null makes Items
		/// usable again.
		/// </summary>
		[Description("Gets or sets a collection used to generate the content of the \"System.Windows.Controls.ItemsControl\" .  ")]
		[System.ComponentModel.Category("Content")]
		public IEnumerable ItemsSource  {
			get { return GetValue<IEnumerable>(ItemsControl.ItemsSourceProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemsSourceProperty, value); }
		}
		/// <summary>
		/// Applied per item only when the item renders as a string. For example, with "{0:N2}" an
		/// item of 3.5 shows as 3.50 in a culture that uses a period as its decimal separator.
		/// </summary>
		[Description("Gets or sets a composite string that specifies how to format the items in the \"System.Windows.Controls.ItemsControl\"  if they are displayed as strings.")]
		[System.ComponentModel.Category("Content")]
		public string ItemStringFormat  {
			get { return GetValue<string>(ItemsControl.ItemStringFormatProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemStringFormatProperty, value); }
		}
		[Description("Gets or sets the \"System.Windows.DataTemplate\"  used to display each item.  ")]
		[System.ComponentModel.Category("Content")]
		public DataTemplate ItemTemplate  {
			get { return GetValue<DataTemplate>(ItemsControl.ItemTemplateProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// Consulted only while ItemTemplate is null; a set ItemTemplate wins.
		/// </summary>
		[System.ComponentModel.Category("Content")]
		[Description("Gets or sets the custom logic for choosing a template used to display each item.  ")]
		public DataTemplateSelector ItemTemplateSelector  {
			get { return GetValue<DataTemplateSelector>(ItemsControl.ItemTemplateSelectorProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.ItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// WPF computes HasItems and IsGrouping from the item and grouping state. HasItems is
		/// hidden from property browsers by Browsable(false), while IsGrouping below has no such
		/// attribute.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[Description("Gets a value that indicates whether the \"System.Windows.Controls.ItemsControl\"  contains items.  ")]
		public bool HasItems  {
			get { return GetValue<bool>(ItemsControl.HasItemsProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.HasItemsProperty, value); }
		}
		[Description("Gets a value that indicates whether the control is using grouping.  ")]
		public bool IsGrouping  {
			get { return GetValue<bool>(ItemsControl.IsGroupingProperty, typeof(ItemsControl)); }
			set { SetValue(ItemsControl.IsGroupingProperty, value); }
		}
	}
}
