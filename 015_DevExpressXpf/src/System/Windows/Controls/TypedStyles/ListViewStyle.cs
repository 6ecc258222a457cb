/*
 * Extends ListBoxStyle for ListView. It reports ListView as the target type and adds the ListView
 * View property, either as a direct ViewBase value or as a MarkupExtension source. Both members
 * are keyed by ListView.ViewProperty, so they address the same property.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles
{
	public class ListViewStyle : ListBoxStyle
	{
		#region =========   Overrides   =========
		/// <summary>
		/// Returning ListView here keeps every inherited ListBox wrapper while narrowing the
		/// target.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(ListView);
		}
		#endregion
		#region ========= DP Wrappers =========
		[ComponentModel.Description(@"Gets or sets an object that defines how the data is styled and organized in a ""System.Windows.Controls.ListView""  control.  ")]
		public ViewBase View
		{
			get { return GetValue<ViewBase>(ListView.ViewProperty, typeof(ListView)); }
			set { SetValue(ListView.ViewProperty, value); }
		}
		/// <summary>
		/// View_Source passes the same ViewProperty identifier to GetSource_ and SetSource, so a
		/// Binding or other MarkupExtension can supply the view in place of a literal ViewBase.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets an object that defines how the data is styled and organized in a ""System.Windows.Controls.ListView""  control.  ")]
		public MarkupExtension View_Source
		{
			get { return GetSource_(ListView.ViewProperty); }
			set { SetSource(ListView.ViewProperty, value); }
		}
		#endregion
	}
}
