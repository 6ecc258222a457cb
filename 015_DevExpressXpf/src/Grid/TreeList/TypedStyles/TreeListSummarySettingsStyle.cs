/*
 * Exposes the tree list summary setting IsRecursive as a typed style member. Both the value and a
 * markup-extension source are stored against TreeListSummarySettings.IsRecursiveProperty through
 * the base class.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.TreeList.TypedStyles {
	public class TreeListSummarySettingsStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(TreeListSummarySettings), "IsRecursive")]
		public System.Nullable<Boolean> IsRecursive {
			get { return GetValue<System.Nullable<Boolean>>(TreeListSummarySettings.IsRecursiveProperty, typeof(TreeListSummarySettings)); }
			set { SetValue(TreeListSummarySettings.IsRecursiveProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListSummarySettings), "IsRecursive")]
		public MarkupExtension IsRecursive_Source {
			get { return GetSource_(TreeListSummarySettings.IsRecursiveProperty); }
			set { SetSource(TreeListSummarySettings.IsRecursiveProperty, value); }
		}
	}
}
