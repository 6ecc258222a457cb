/*
 * Adds TreeViewItem's IsExpanded and IsSelected to the headered items-control trigger extension,
 * so one object reaches ItemsControl, HeaderedItemsControl and TreeViewItem properties. Each call
 * goes through the inherited GetValue or SetValue with the TreeViewItem key and TreeViewItem as
 * owner type.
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


	public class TreeViewItemTriggerExtension : HeaderedItemsControlTriggerExtension {
		/// <summary>
		/// In WPF both properties bind two-way by default.
		/// </summary>
		[Description("Gets or sets whether the nested items in a \"System.Windows.Controls.TreeViewItem\"  are expanded or collapsed.  ")]
		public bool IsExpanded  {
			get { return GetValue<bool>(TreeViewItem.IsExpandedProperty, typeof(TreeViewItem)); }
			set { SetValue(TreeViewItem.IsExpandedProperty, value); }
		}
		[Description("Gets or sets whether a \"System.Windows.Controls.TreeViewItem\"  control is selected.  ")]
		public bool IsSelected  {
			get { return GetValue<bool>(TreeViewItem.IsSelectedProperty, typeof(TreeViewItem)); }
			set { SetValue(TreeViewItem.IsSelectedProperty, value); }
		}
	}
}
