/*
 * Typed trigger for TreeListNodeExpandButton that adds an IsExpandButtonVisible condition, a bool
 * read and written under TreeListNodeExpandButton.IsExpandButtonVisibleProperty.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListNodeExpandButtonTriggerExtension : GridExpandButtonBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(TreeListNodeExpandButton), "IsExpandButtonVisible")]
		public System.Boolean IsExpandButtonVisible {
			get { return GetValue<System.Boolean>(TreeListNodeExpandButton.IsExpandButtonVisibleProperty, typeof(TreeListNodeExpandButton)); }
			set { SetValue(TreeListNodeExpandButton.IsExpandButtonVisibleProperty, value); }
		}
	}
}
