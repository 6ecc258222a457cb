/*
 * Reuses every ListBoxItemStyle wrapper unchanged and only reports ListViewItem as the target
 * type.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles
{
	public class ListViewItemStyle : ListBoxItemStyle
	{
		#region =========   Overrides   =========
		protected override Type GetTargetType()
		{
			return typeof(ListViewItem);
		}
		#endregion
	}
}
