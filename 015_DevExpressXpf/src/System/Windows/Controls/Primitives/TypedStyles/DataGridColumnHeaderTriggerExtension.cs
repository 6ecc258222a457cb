using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
using System.Linq;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Trigger counterpart of DataGridColumnHeaderStyle. It has only literal values and no _Source
	/// twins, so trigger conditions and setters here compare or assign fixed values.
	/// </summary>
	public class DataGridColumnHeaderTriggerExtension : ButtonBaseTriggerExtension {
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  used to paint the column header separator lines. 
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the column header separator lines. ")]
		public System.Windows.Media.Brush SeparatorBrush { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty, value); } }
		///<summary>
		///Gets or sets the user interface (UI) visibility of the column header separator lines. 
		///</summary>
		[Description("Gets or sets the user interface (UI) visibility of the column header separator lines. ")]
		public System.Windows.Visibility SeparatorVisibility { get { return GetValue<System.Windows.Visibility>(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the user can click this column header to sort the <see cref="System.Windows.Controls.DataGrid"/>  by the associated column.
		///</summary>
		[Description("Gets a value that indicates whether the user can click this column header to sort the \"System.Windows.Controls.DataGrid\"  by the associated column.")]
		public bool CanUserSort { get { return GetValue<bool>(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty, value); } }
		///<summary>
		///Gets the display position of the column associated with this column header relative to the other columns in the <see cref="System.Windows.Controls.DataGrid"/> .
		///</summary>
		[Description("Gets the display position of the column associated with this column header relative to the other columns in the \"System.Windows.Controls.DataGrid\" .")]
		public int DisplayIndex { get { return GetValue<int>(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the column associated with this column header is prevented from scrolling horizontally.
		///</summary>
		[Description("Gets a value that indicates whether the column associated with this column header is prevented from scrolling horizontally.")]
		public bool IsFrozen { get { return GetValue<bool>(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the <see cref="System.Windows.Controls.DataGrid"/>  is sorted by the associated column and whether the column values are in ascending or descending order.
		///</summary>
		[Description("Gets a value that indicates whether the \"System.Windows.Controls.DataGrid\"  is sorted by the associated column and whether the column values are in ascending or descending order.")]
		public System.Nullable<System.ComponentModel.ListSortDirection> SortDirection { get { return GetValue<System.Nullable<System.ComponentModel.ListSortDirection>>(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty, value); } }
	}
}
