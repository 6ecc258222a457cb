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
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Trigger for DataGridRowHeader. Unlike the style, it also exposes IsRowSelected, which suits
	/// a trigger condition.
	/// </summary>
	public class DataGridRowHeaderTriggerExtension : ButtonBaseTriggerExtension {
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  used to paint the row header separator lines. 
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  used to paint the row header separator lines. ")]
		public System.Windows.Media.Brush SeparatorBrush { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty, typeof(System.Windows.Controls.Primitives.DataGridRowHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorBrushProperty, value); } }
		///<summary>
		///Gets or sets the user interface (UI) visibility of the row header separator lines. 
		///</summary>
		[Description("Gets or sets the user interface (UI) visibility of the row header separator lines. ")]
		public System.Windows.Visibility SeparatorVisibility { get { return GetValue<System.Windows.Visibility>(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty, typeof(System.Windows.Controls.Primitives.DataGridRowHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridRowHeader.SeparatorVisibilityProperty, value); } }
		///<summary>
		///Gets a value that indicates whether the row is selected. 
		///</summary>
		[Description("Gets a value that indicates whether the row is selected. ")]
		[Category("Appearance")]
		public bool IsRowSelected { get { return GetValue<bool>(System.Windows.Controls.Primitives.DataGridRowHeader.IsRowSelectedProperty, typeof(System.Windows.Controls.Primitives.DataGridRowHeader)); } set { SetValue(System.Windows.Controls.Primitives.DataGridRowHeader.IsRowSelectedProperty, value); } }
	}
}
