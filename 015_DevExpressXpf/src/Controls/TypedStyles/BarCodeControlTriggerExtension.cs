/*
 * Gives triggers on BarCodeControl typed properties for eight of its dependency properties, from
 * AutoModule to VerticalTextAlignment. Each accessor is a one-line pass-through: the getter calls
 * GetValue with the dependency property field and BarCodeControl as owner type, and the setter
 * calls SetValue with the same field. The type argument given to GetValue decides what each getter
 * returns.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	/// <summary>
	/// The false argument makes any use of this class a compiler warning rather than an error.
	/// EditorBrowsable Never and Browsable(false) keep it out of IntelliSense and property grids,
	/// yet as a public class XAML can still name it.
	/// </summary>
	[System.Obsolete("Warning! The DevExpress.Xpf.Controls.BarCodeControl class is now obsolete. Please use the DevExpress.Xpf.Editors.BarCodeEdit class instead.", false)]
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.ComponentModel.Browsable(false)]
	public class BarCodeControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// The string in each DXTypedStyleDescription repeats the member name, and the compiler
		/// does not check it, so renaming a property here leaves the attribute's name unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "AutoModule")]
		public bool AutoModule { get { return GetValue<bool>(BarCodeControl.AutoModuleProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.AutoModuleProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "BinaryData")]
		public byte[] BinaryData { get { return GetValue<byte[]>(BarCodeControl.BinaryDataProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.BinaryDataProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "HorizontalTextAlignment")]
		public System.Windows.HorizontalAlignment HorizontalTextAlignment { get { return GetValue<System.Windows.HorizontalAlignment>(BarCodeControl.HorizontalTextAlignmentProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.HorizontalTextAlignmentProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "Module")]
		public double Module { get { return GetValue<double>(BarCodeControl.ModuleProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.ModuleProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "ShowText")]
		public bool ShowText { get { return GetValue<bool>(BarCodeControl.ShowTextProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.ShowTextProperty, value); } }
		/// <summary>
		/// SymbologyBase needs no namespace qualification here because this file's namespace sits
		/// inside DevExpress.Xpf.Controls, where SymbologyBase is declared.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "Symbology")]
		public SymbologyBase Symbology { get { return GetValue<SymbologyBase>(BarCodeControl.SymbologyProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.SymbologyProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "Text")]
		public string Text { get { return GetValue<string>(BarCodeControl.TextProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.TextProperty, value); } }
		[DXTypedStyleDescription(typeof(BarCodeControl), "VerticalTextAlignment")]
		public System.Windows.VerticalAlignment VerticalTextAlignment { get { return GetValue<System.Windows.VerticalAlignment>(BarCodeControl.VerticalTextAlignmentProperty, typeof(BarCodeControl)); } set { SetValue(BarCodeControl.VerticalTextAlignmentProperty, value); } }
	}
}
