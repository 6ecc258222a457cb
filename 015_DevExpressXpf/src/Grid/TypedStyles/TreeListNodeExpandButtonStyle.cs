/*
 * Typed style for TreeListNodeExpandButton that adds IsExpandButtonVisible to the expand button
 * base style. It is exposed as a bool through GetValue/SetValue and as a markup extension through
 * GetSource_/SetSource.
 */
using System;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListNodeExpandButtonStyle : GridExpandButtonBaseStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListNodeExpandButton);
		}
		[DXTypedStyleDescription(typeof(TreeListNodeExpandButton), "IsExpandButtonVisible")]
		public System.Boolean IsExpandButtonVisible {
			get { return GetValue<System.Boolean>(TreeListNodeExpandButton.IsExpandButtonVisibleProperty, typeof(TreeListNodeExpandButton)); }
			set { SetValue(TreeListNodeExpandButton.IsExpandButtonVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListNodeExpandButton), "IsExpandButtonVisible")]
		public MarkupExtension IsExpandButtonVisible_Source {
			get { return GetSource_(TreeListNodeExpandButton.IsExpandButtonVisibleProperty); }
			set { SetSource(TreeListNodeExpandButton.IsExpandButtonVisibleProperty, value); }
		}
	}
}
