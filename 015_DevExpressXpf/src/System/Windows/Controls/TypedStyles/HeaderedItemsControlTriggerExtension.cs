/*
 * Adds HeaderedItemsControl's header properties to the items-control trigger extension it derives
 * from. Each is a typed property that forwards to the inherited GetValue and SetValue, using the
 * HeaderedItemsControl key and HeaderedItemsControl as owner type. It has no fields and no
 * markup-extension twins, and each accessor is a single call.
 */
namespace System.Windows.Controls.TypedStyles {
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Utils.Themes;
	using DevExpress.Xpf.PropertyGrid;
	using DevExpress.Xpf.TypedStyles;
	using System.Runtime.CompilerServices;
	using DevExpress.Mvvm.UI;
	using System.ComponentModel;
	using System.Diagnostics.CodeAnalysis;
	using System.Windows;
	using System.Windows.Controls.Primitives;
	using System.Windows.Markup;


	public class HeaderedItemsControlTriggerExtension : ItemsControlTriggerExtension {
		[Description("Gets or sets the item that labels the control.  ")]
		[System.ComponentModel.Category("Content")]
		public object Header  {
			get { return GetValue<object>(HeaderedItemsControl.HeaderProperty, typeof(HeaderedItemsControl)); }
			set { SetValue(HeaderedItemsControl.HeaderProperty, value); }
		}
		/// <summary>
		/// A composite format applied when the header renders as a string. For example, with
		/// "Section {0}" and a Header of 3, WPF shows "Section 3".
		/// </summary>
		[Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedItemsControl.Header\"  property if it is displayed as a string.")]
		[System.ComponentModel.Category("Content")]
		public string HeaderStringFormat  {
			get { return GetValue<string>(HeaderedItemsControl.HeaderStringFormatProperty, typeof(HeaderedItemsControl)); }
			set { SetValue(HeaderedItemsControl.HeaderStringFormatProperty, value); }
		}
		[System.ComponentModel.Category("Content")]
		[Description("Gets or sets the template used to display the contents of the control's header.  ")]
		public DataTemplate HeaderTemplate  {
			get { return GetValue<DataTemplate>(HeaderedItemsControl.HeaderTemplateProperty, typeof(HeaderedItemsControl)); }
			set { SetValue(HeaderedItemsControl.HeaderTemplateProperty, value); }
		}
		/// <summary>
		/// In WPF a set HeaderTemplate takes precedence over HeaderTemplateSelector, so a selector
		/// assigned here has no effect while HeaderTemplate is also set.
		/// </summary>
		[System.ComponentModel.Category("Content")]
		[Description("Gets or sets the object that provides custom selection logic for a template used to display the header of each item.  ")]
		public DataTemplateSelector HeaderTemplateSelector  {
			get { return GetValue<DataTemplateSelector>(HeaderedItemsControl.HeaderTemplateSelectorProperty, typeof(HeaderedItemsControl)); }
			set { SetValue(HeaderedItemsControl.HeaderTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// WPF computes HasHeader from whether Header is non-null. Browsable(false) hides it from
		/// property browsers, yet its setter still forwards to SetValue like the others.
		/// </summary>
		[Description("Gets a value that indicates whether this \"System.Windows.Controls.HeaderedItemsControl\"  has a header.  ")]
		[System.ComponentModel.Browsable(false)]
		public bool HasHeader  {
			get { return GetValue<bool>(HeaderedItemsControl.HasHeaderProperty, typeof(HeaderedItemsControl)); }
			set { SetValue(HeaderedItemsControl.HasHeaderProperty, value); }
		}
	}
}
