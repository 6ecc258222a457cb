/*
 * Typed style targeting BarCodeControl, whose own attributes mark this style obsolete and hide it
 * from designers and IntelliSense while leaving it usable. Each of the eight control properties
 * has a typed member, read with GetValue<T> plus the BarCodeControl type and written with
 * SetValue. It also has a _Source twin that moves a MarkupExtension for the same identifier
 * through GetSource_ and SetSource. Unlike the chart styles, these members carry
 * DXTypedStyleDescription but no Category attribute. No fields are declared; values are held
 * through the inherited ControlStyle members.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	/// <summary>
	/// The Obsolete error flag is false, so referencing this style compiles with a warning rather
	/// than an error.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Obsolete("Warning! The DevExpress.Xpf.Controls.BarCodeControl class is now obsolete. Please use the DevExpress.Xpf.Editors.BarCodeEdit class instead.", false)]
	[Browsable(false)]
	public class BarCodeControlStyle : ControlStyle {
		/// <summary>
		/// Returns BarCodeControl, the owner of every identifier used below and the type each
		/// getter passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(BarCodeControl); }
		/// <summary>
		/// AutoModule (a bool) and Module (a double) use separate identifiers, and nothing in this
		/// class relates the two.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "AutoModule")]
		public bool AutoModule {
			get { return GetValue<bool>(BarCodeControl.AutoModuleProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.AutoModuleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "AutoModule")]
		public System.Windows.Markup.MarkupExtension AutoModule_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.AutoModuleProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.AutoModuleProperty, value); }
		}
		/// <summary>
		/// GetValue&lt;Byte[]&gt; names the same type as the declared byte[], since byte is the C#
		/// alias for System.Byte.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "BinaryData")]
		public byte[] BinaryData {
			get { return GetValue<Byte[]>(BarCodeControl.BinaryDataProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.BinaryDataProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "BinaryData")]
		public System.Windows.Markup.MarkupExtension BinaryData_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.BinaryDataProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.BinaryDataProperty, value); }
		}
		/// <summary>
		/// The text alignment members use the WPF HorizontalAlignment and VerticalAlignment enums,
		/// which is why System.Windows is imported.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "HorizontalTextAlignment")]
		public HorizontalAlignment HorizontalTextAlignment {
			get { return GetValue<HorizontalAlignment>(BarCodeControl.HorizontalTextAlignmentProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.HorizontalTextAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "HorizontalTextAlignment")]
		public System.Windows.Markup.MarkupExtension HorizontalTextAlignment_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.HorizontalTextAlignmentProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.HorizontalTextAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "Module")]
		public double Module {
			get { return GetValue<double>(BarCodeControl.ModuleProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.ModuleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "Module")]
		public System.Windows.Markup.MarkupExtension Module_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.ModuleProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.ModuleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "ShowText")]
		public bool ShowText {
			get { return GetValue<bool>(BarCodeControl.ShowTextProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.ShowTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "ShowText")]
		public System.Windows.Markup.MarkupExtension ShowText_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.ShowTextProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.ShowTextProperty, value); }
		}
		/// <summary>
		/// Symbology is typed as SymbologyBase, so an instance of any class derived from it can be
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "Symbology")]
		public SymbologyBase Symbology {
			get { return GetValue<SymbologyBase>(BarCodeControl.SymbologyProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.SymbologyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "Symbology")]
		public System.Windows.Markup.MarkupExtension Symbology_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.SymbologyProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.SymbologyProperty, value); }
		}
		/// <summary>
		/// Text is passed straight to SetValue, so null or empty strings are not filtered here.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "Text")]
		public string Text {
			get { return GetValue<string>(BarCodeControl.TextProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.TextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "Text")]
		public System.Windows.Markup.MarkupExtension Text_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.TextProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.TextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarCodeControl), "VerticalTextAlignment")]
		public VerticalAlignment VerticalTextAlignment {
			get { return GetValue<VerticalAlignment>(BarCodeControl.VerticalTextAlignmentProperty, typeof(BarCodeControl)); }
			set { SetValue(DevExpress.Xpf.Controls.BarCodeControl.VerticalTextAlignmentProperty, value); }
		}
		/// <summary>
		/// Like every _Source member in this class, VerticalTextAlignment_Source reads only
		/// GetSource_ for its identifier, not the typed VerticalTextAlignment member.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarCodeControl), "VerticalTextAlignment")]
		public System.Windows.Markup.MarkupExtension VerticalTextAlignment_Source {
			get { return GetSource_(DevExpress.Xpf.Controls.BarCodeControl.VerticalTextAlignmentProperty); }
			set { SetSource(DevExpress.Xpf.Controls.BarCodeControl.VerticalTextAlignmentProperty, value); }
		}
	}
}
