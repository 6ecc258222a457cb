/*
 * Adds the ListView View property to ListBoxTriggerExtension as a typed ViewBase wrapper. Reads go
 * through GetValue<ViewBase> with typeof(ListView), and writes go through SetValue. There is no
 * markup-extension variant.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;

namespace System.Windows.Controls.TypedStyles
{
	public class ListViewTriggerExtension : ListBoxTriggerExtension
	{
		#region ========= DP Wrappers =========
		[ComponentModel.Description(@"Gets or sets an object that defines how the data is styled and organized in a ""System.Windows.Controls.ListView""  control.  ")]
		public ViewBase View
		{
			get { return GetValue<ViewBase>(ListView.ViewProperty, typeof(ListView)); }
			set { SetValue(ListView.ViewProperty, value); }
		}
		#endregion
	}
}
