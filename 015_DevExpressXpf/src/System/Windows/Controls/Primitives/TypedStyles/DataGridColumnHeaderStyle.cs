/*
 * Defines a strongly typed XAML style for the WPF DataGridColumnHeader, built on ButtonBaseStyle.
 * Each header setting is exposed twice. The first is a typed value property whose getter calls
 * GetValue<T> with the DataGridColumnHeader dependency property and that owner type, and whose
 * setter calls SetValue with the same property. The second is a MarkupExtension property with a
 * _Source suffix that sends the same dependency property through GetSource_ and SetSource. Both
 * members of a pair use one dependency property as their key. GetTargetType ties the whole style
 * to DataGridColumnHeader.
 */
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
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Adds six DataGridColumnHeader settings to the inherited ButtonBaseStyle members, each as a
	/// value and _Source pair: separator brush, separator visibility, sort capability, display
	/// index, frozen state and sort direction.
	/// </summary>
	public class DataGridColumnHeaderStyle : ButtonBaseStyle {
		/// <summary>
		/// Overrides the base hook so the style names the Primitives DataGridColumnHeader as its
		/// target, rather than a DataGrid or a column type.
		/// </summary>
		protected override System.Type GetTargetType() {
			// This is the same type passed as the owner argument in every GetValue call below, so
			// the target and the property owner stay in step.
			return typeof(System.Windows.Controls.Primitives.DataGridColumnHeader);
		}
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  used to paint the column header separator lines. 
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the column header separator lines. ")]
		public System.Windows.Media.Brush SeparatorBrush { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty, value); } }
		/// <summary>
		/// Markup-extension twin of SeparatorBrush. The getter returns what GetSource_ holds for
		/// SeparatorBrushProperty, and the setter passes a MarkupExtension, such as a binding or a
		/// resource reference, to SetSource under the same key. It has no XML summary; its
		/// Description repeats the brush property's text.
		/// </summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the column header separator lines. ")]
		public MarkupExtension SeparatorBrush_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorBrushProperty, value); } }
		///<summary>
		///Gets or sets the user interface (UI) visibility of the column header separator lines. 
		///</summary>
		[Description("Gets or sets the user interface (UI) visibility of the column header separator lines. ")]
		public System.Windows.Visibility SeparatorVisibility { get { return GetValue<System.Windows.Visibility>(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty, value); } }
		/// <summary>
		/// Source form of SeparatorVisibility. The value form can carry only a literal Visibility
		/// such as Collapsed, while this member lets a binding or another extension supply
		/// SeparatorVisibilityProperty instead.
		/// </summary>
		[Description("Gets or sets the user interface (UI) visibility of the column header separator lines. ")]
		public MarkupExtension SeparatorVisibility_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.SeparatorVisibilityProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the user can click this column header to sort the <see cref="System.Windows.Controls.DataGrid"/>  by the associated column.
		///</summary>
		[Description("Gets a value that indicates whether the user can click this column header to sort the \"System.Windows.Controls.DataGrid\"  by the associated column.")]
		public bool CanUserSort { get { return GetValue<bool>(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty, value); } }
		/// <summary>
		/// Source form of CanUserSort, keyed by CanUserSortProperty. The bool value form above
		/// reads through GetValue&lt;bool&gt; with DataGridColumnHeader as owner; this member
		/// stores an extension rather than a literal true or false.
		/// </summary>
		[Description("Gets a value that indicates whether the user can click this column header to sort the \"System.Windows.Controls.DataGrid\"  by the associated column.")]
		public MarkupExtension CanUserSort_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.CanUserSortProperty, value); } }
		///<summary>
		///Gets the display position of the column associated with this column header relative to the other columns in the <see cref="System.Windows.Controls.DataGrid"/> .
		///</summary>
		[Description("Gets the display position of the column associated with this column header relative to the other columns in the \"System.Windows.Controls.DataGrid\" .")]
		public int DisplayIndex { get { return GetValue<int>(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty, value); } }
		/// <summary>
		/// Source form of DisplayIndex. The int value form accepts only a literal position, for
		/// example 0 for the first displayed column, while this member carries a MarkupExtension
		/// for DisplayIndexProperty.
		/// </summary>
		[Description("Gets the display position of the column associated with this column header relative to the other columns in the \"System.Windows.Controls.DataGrid\" .")]
		public MarkupExtension DisplayIndex_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.DisplayIndexProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the column associated with this column header is prevented from scrolling horizontally.
		///</summary>
		[Description("Gets a value that indicates whether the column associated with this column header is prevented from scrolling horizontally.")]
		public bool IsFrozen { get { return GetValue<bool>(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty, value); } }
		/// <summary>
		/// Source form of IsFrozen, routed through GetSource_ and SetSource with IsFrozenProperty,
		/// the same key the bool value form above uses with GetValue and SetValue.
		/// </summary>
		[Description("Gets a value that indicates whether the column associated with this column header is prevented from scrolling horizontally.")]
		public MarkupExtension IsFrozen_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.IsFrozenProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the <see cref="System.Windows.Controls.DataGrid"/>  is sorted by the associated column and whether the column values are in ascending or descending order.
		///</summary>
		[Description("Gets a value that indicates whether the \"System.Windows.Controls.DataGrid\"  is sorted by the associated column and whether the column values are in ascending or descending order.")]
		public System.Nullable<System.ComponentModel.ListSortDirection> SortDirection { get { return GetValue<System.Nullable<System.ComponentModel.ListSortDirection>>(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty, typeof(System.Windows.Controls.Primitives.DataGridColumnHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty, value); } }
		/// <summary>
		/// Source form of SortDirection. The value form is typed as a nullable ListSortDirection,
		/// so null, Ascending and Descending are all values it can carry; this member takes an
		/// extension for SortDirectionProperty instead.
		/// </summary>
		[Description("Gets a value that indicates whether the \"System.Windows.Controls.DataGrid\"  is sorted by the associated column and whether the column values are in ascending or descending order.")]
		public MarkupExtension SortDirection_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridColumnHeader.SortDirectionProperty, value); } }
	}
}
