/*
 * Targets ControlStyle at TreeItem and exposes its TreeItemState dependency property both as a
 * typed value and as a MarkupExtension source.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	public class TreeItemStyle : ControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(TreeItem);
		}
		[DXTypedStyleDescription(typeof(TreeItem), "TreeItemState")]
		public TreeItemState TreeItemState { get { return this.GetValue<TreeItemState>(TreeItem.TreeItemStateProperty, typeof(TreeItem)); } set { SetValue(TreeItem.TreeItemStateProperty, value); } }
		/// <summary>
		/// TreeItemState_Source hands a markup extension to SetSource in place of a fixed
		/// TreeItemState value, keyed on the same TreeItemStateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeItem), "TreeItemState")]
		public System.Windows.Markup.MarkupExtension TreeItemState_Source { get { return GetSource_(TreeItem.TreeItemStateProperty); } set { SetSource(TreeItem.TreeItemStateProperty, value); } }
	}
}
