/*
 * Trigger extension for TreeView with three selection-related properties as typed condition
 * values. Each is read through GetValue with the TreeView key and owner type and written through
 * SetValue. Unlike TreeViewStyle, it has no _Source forms.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
namespace System.Windows.Controls.TypedStyles {
	public class TreeViewTriggerExtension : ItemsControlTriggerExtension {
		[System.ComponentModel.Description("Gets or sets the path that is used to get the \"System.Windows.Controls.TreeView.SelectedValue\"  of the \"System.Windows.Controls.TreeView.SelectedItem\"  in a \"System.Windows.Controls.TreeView\" .  ")]
		[System.ComponentModel.Category("Appearance")]
		public string SelectedValuePath { get { return GetValue<string>(TreeView.SelectedValuePathProperty, typeof(TreeView)); } set { SetValue(TreeView.SelectedValuePathProperty, value); } }
		/// <summary>
		/// Typed as object because the selected item may be any item or data object in the tree.
		/// </summary>
		[System.ComponentModel.Description("Gets the selected item in a \"System.Windows.Controls.TreeView\" .  ")]
		[System.ComponentModel.Category("Appearance")]
		public object SelectedItem { get { return GetValue<object>(TreeView.SelectedItemProperty, typeof(TreeView)); } set { SetValue(TreeView.SelectedItemProperty, value); } }
		/// <summary>
		/// Also typed as object, since its type depends on whichever member SelectedValuePath
		/// names.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Description("Gets the value of the property that is the specified by \"System.Windows.Controls.TreeView.SelectedValuePath\"  for the \"System.Windows.Controls.TreeView.SelectedItem\" .   ")]
		public object SelectedValue { get { return GetValue<object>(TreeView.SelectedValueProperty, typeof(TreeView)); } set { SetValue(TreeView.SelectedValueProperty, value); } }
	}
}
