/*
 * Targets the WPF ListBoxItem with a content-control typed style, adding the IsSelected setting
 * and the Selected and Unselected routed events. IsSelected follows the usual pair of a bool
 * member and a _Source member on ListBoxItem.IsSelectedProperty. The events add and remove
 * handlers through AddHandler and RemoveHandler, using the matching ListBoxItem routed event.
 */
using System;
using System.Windows;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace System.Windows.Controls.TypedStyles {
	public class ListBoxItemStyle : ContentControlStyle {
		protected override Type GetTargetType() { return typeof(System.Windows.Controls.ListBoxItem); }
		/// <summary>
		/// Description and Category feed designer property grids; the description text names
		/// ListBoxItem even when a subclass such as BarItemListItemStyle retargets the style.
		/// </summary>
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ListBoxItem\"  is selected.  ")]
		[Category("Appearance")]
		public bool IsSelected { get { return GetValue<bool>(System.Windows.Controls.ListBoxItem.IsSelectedProperty, typeof(System.Windows.Controls.ListBoxItem)); } set { SetValue(System.Windows.Controls.ListBoxItem.IsSelectedProperty, value); } }
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ListBoxItem\"  is selected.  ")]
		[Category("Appearance")]
		public System.Windows.Markup.MarkupExtension IsSelected_Source { get { return GetSource_(System.Windows.Controls.ListBoxItem.IsSelectedProperty); } set { SetSource(System.Windows.Controls.ListBoxItem.IsSelectedProperty, value); } }
		[Description("Occurs when a \"System.Windows.Controls.ListBoxItem\"  is selected.")]
		public event RoutedEventHandler Selected {
			// Adding and removing both use ListBoxItem.SelectedEvent as the key, so subscribe and
			// unsubscribe address the same routed event.
			add { AddHandler(System.Windows.Controls.ListBoxItem.SelectedEvent, value); }
			remove { RemoveHandler(System.Windows.Controls.ListBoxItem.SelectedEvent, value); }
		}
		[Description("Occurs when a \"System.Windows.Controls.ListBoxItem\"  is unselected.")]
		public event RoutedEventHandler Unselected {
			add { AddHandler(System.Windows.Controls.ListBoxItem.UnselectedEvent, value); }
			remove { RemoveHandler(System.Windows.Controls.ListBoxItem.UnselectedEvent, value); }
		}
	}
}
