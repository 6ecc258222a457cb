/*
 * Trigger counterpart of ListBoxItemStyle, exposing only IsSelected as a bool keyed by
 * ListBoxItem.IsSelectedProperty, with no _Source member and none of the Selected or Unselected
 * events.
 */
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles {
	public class ListBoxItemTriggerExtension : ContentControlTriggerExtension {
		[Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ListBoxItem\"  is selected.  ")]
		[Category("Appearance")]
		public bool IsSelected { get { return GetValue<bool>(System.Windows.Controls.ListBoxItem.IsSelectedProperty, typeof(System.Windows.Controls.ListBoxItem)); } set { SetValue(System.Windows.Controls.ListBoxItem.IsSelectedProperty, value); } }
	}
}
