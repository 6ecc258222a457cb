/*
 * Defines a typed style for the WPF DataGridRowHeader on top of ButtonBaseStyle and adds the two
 * separator settings. Each setting is a typed value property, read with GetValue<T> against
 * DataGridRowHeader and written with SetValue. Each also has a _Source MarkupExtension property
 * that goes through GetSource_ and SetSource on the same dependency property. GetTargetType names
 * DataGridRowHeader as the target.
 */
using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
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
	/// Row-header counterpart of the column-header style, sharing the ButtonBaseStyle base but
	/// carrying only the separator brush and visibility pairs.
	/// </summary>
	public class DataGridRowHeaderStyle : ButtonBaseStyle {
		protected override System.Type GetTargetType() {
			// Returns the same type that both GetValue calls below pass as the property owner.
			return typeof(System.Windows.Controls.Primitives.DataGridRowHeader);
		}
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  used to paint the row header separator lines. 
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the row header separator lines. ")]
		public System.Windows.Media.Brush SeparatorBrush { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty, typeof(System.Windows.Controls.Primitives.DataGridRowHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty, value); } }
		/// <summary>
		/// Markup-extension form of SeparatorBrush, keyed by the same SeparatorBrushProperty. It
		/// has only a Description attribute, which repeats the brush property's text.
		/// </summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the row header separator lines. ")]
		public MarkupExtension SeparatorBrush_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty, value); } }
		///<summary>
		///Gets or sets the user interface (UI) visibility of the row header separator lines. 
		///</summary>
		[Description("Gets or sets the user interface (UI) visibility of the row header separator lines. ")]
		public System.Windows.Visibility SeparatorVisibility { get { return GetValue<System.Windows.Visibility>(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty, typeof(System.Windows.Controls.Primitives.DataGridRowHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty, value); } }
		/// <summary>
		/// Markup-extension form of SeparatorVisibility. Unlike DataGridRowHeaderTriggerExtension,
		/// this style has no IsRowSelected member, so row selection cannot be set through it.
		/// </summary>
		[Description("Gets or sets the user interface (UI) visibility of the row header separator lines. ")]
		public MarkupExtension SeparatorVisibility_Source { get { return GetSource_(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty); } set { SetSource(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty, value); } }
	}
}
