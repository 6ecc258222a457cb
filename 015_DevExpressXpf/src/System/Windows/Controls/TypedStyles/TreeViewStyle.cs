/*
 * Typed style for TreeView, built on the ItemsControl style. It reports TreeView as the target and
 * exposes SelectedValuePath both as a string and as a _Source markup extension. It also surfaces
 * SelectedItemChanged as a C# event whose accessors forward to AddHandler and RemoveHandler with
 * TreeView's routed event key.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
namespace System.Windows.Controls.TypedStyles {
	public class TreeViewStyle : ItemsControlStyle {
		/// <summary>
		/// AccordionViewStyle overrides this again, so its target becomes AccordionView while these
		/// members are kept.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(TreeView);
		}
		[System.ComponentModel.Description("Gets or sets the path that is used to get the \"System.Windows.Controls.TreeView.SelectedValue\"  of the \"System.Windows.Controls.TreeView.SelectedItem\"  in a \"System.Windows.Controls.TreeView\" .  ")]
		[System.ComponentModel.Category("Appearance")]
		public string SelectedValuePath { get { return GetValue<string>(TreeView.SelectedValuePathProperty, typeof(TreeView)); } set { SetValue(TreeView.SelectedValuePathProperty, value); } }
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Description("Gets or sets the path that is used to get the \"System.Windows.Controls.TreeView.SelectedValue\"  of the \"System.Windows.Controls.TreeView.SelectedItem\"  in a \"System.Windows.Controls.TreeView\" .  ")]
		public System.Windows.Markup.MarkupExtension SelectedValuePath_Source { get { return GetSource_(TreeView.SelectedValuePathProperty); } set { SetSource(TreeView.SelectedValuePathProperty, value); } }
		/// <summary>
		/// The handler carries old and new values as object, because the selected item can be any
		/// data object.
		/// </summary>
		[System.ComponentModel.Description("Occurs when the \"System.Windows.Controls.TreeView.SelectedItem\"  changes.")]
		[System.ComponentModel.Category("Behavior")]
		public event RoutedPropertyChangedEventHandler<object> SelectedItemChanged { add { AddHandler(TreeView.SelectedItemChangedEvent, value); } remove { RemoveHandler(TreeView.SelectedItemChangedEvent, value); } }
	}
}
