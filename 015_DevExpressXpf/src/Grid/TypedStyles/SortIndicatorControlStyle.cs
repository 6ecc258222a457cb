/*
 * Holds two classes that wrap the SortOrder dependency property of SortIndicatorControl as a
 * ListSortDirection. The style class returns SortIndicatorControl from GetTargetType and offers
 * both a typed wrapper and a MarkupExtension _Source wrapper on the same identifier. The trigger
 * extension offers only the typed wrapper.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class SortIndicatorControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(SortIndicatorControl);
		}
		/// <summary>
		/// ListSortDirection comes from System.ComponentModel and has exactly two values, Ascending
		/// and Descending.
		/// </summary>
		[DXTypedStyleDescription(typeof(SortIndicatorControl), @"SortOrder")]
		public ListSortDirection SortOrder { get { return GetValue<ListSortDirection>(SortIndicatorControl.SortOrderProperty, typeof(SortIndicatorControl)); } set { SetValue(SortIndicatorControl.SortOrderProperty, value); } }
		/// <summary>
		/// This wrapper stores a MarkupExtension through SetSource instead of a direction value. It
		/// targets the same SortOrderProperty as the typed wrapper above.
		/// </summary>
		[DXTypedStyleDescription(typeof(SortIndicatorControl), @"SortOrder")]
		public MarkupExtension SortOrder_Source { get { return GetSource_(SortIndicatorControl.SortOrderProperty); } set { SetSource(SortIndicatorControl.SortOrderProperty, value); } }
	}
	/// <summary>
	/// This is a second public class in the same file. Its only member is a typed SortOrder
	/// wrapper, and its GetValue and SetValue come from ControlTriggerExtension.
	/// </summary>
	public class SortIndicatorControlTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(SortIndicatorControl), @"SortOrder")]
		public ListSortDirection SortOrder { get { return GetValue<ListSortDirection>(SortIndicatorControl.SortOrderProperty, typeof(SortIndicatorControl)); } set { SetValue(SortIndicatorControl.SortOrderProperty, value); } }
	}
}
