/*
 * Adds nothing to ListBoxItemTriggerExtension; it only supplies a ListView-named type.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles
{
	public class ListViewItemTriggerExtension : ListBoxItemTriggerExtension
	{
	}
}
