/*
 * Lets a typed trigger test TreeListSummarySettings.IsRecursive. The condition value is read and
 * written through the base class under the same dependency property identifier that the matching
 * style class uses.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Xaml;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.TreeList.TypedStyles {
	public class TreeListSummarySettingsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(TreeListSummarySettings), "IsRecursive")]
		public System.Nullable<Boolean> IsRecursive {
			get { return GetValue<System.Nullable<Boolean>>(TreeListSummarySettings.IsRecursiveProperty, typeof(TreeListSummarySettings)); }
			set { SetValue(TreeListSummarySettings.IsRecursiveProperty, value); }
		}
	}
}
