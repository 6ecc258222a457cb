/*
 * Exposes the TreeItemState property of TreeItem to triggers as a typed member. It is read through
 * GetValue<T> with TreeItem as the owner type and written with SetValue, and there is no _Source
 * form.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	public class TreeItemTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TreeItem), "TreeItemState")]
		public TreeItemState TreeItemState { get { return this.GetValue<TreeItemState>(TreeItem.TreeItemStateProperty, typeof(TreeItem)); } set { SetValue(TreeItem.TreeItemStateProperty, value); } }
	}
}
