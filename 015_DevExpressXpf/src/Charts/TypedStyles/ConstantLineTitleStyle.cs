/*
 * Typed style for ConstantLineTitle built on AxisElementTitleBaseStyle. GetTargetType returns
 * ConstantLineTitle, and two layout settings, Alignment and ShowBelowLine, are added as pairs
 * keyed on ConstantLineTitle dependency properties. In each pair the typed member goes through
 * GetValue and SetValue, and the _Source member passes a MarkupExtension to SetSource for the same
 * key.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	public class ConstantLineTitleStyle : AxisElementTitleBaseStyle {
		/// <summary>
		/// Narrows the base target to ConstantLineTitle, which owns the two property keys used
		/// below.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.ConstantLineTitle);
		}
		/// <summary>
		/// Alignment takes the ConstantLineTitleAlignment enum; the Layout category groups it with
		/// ShowBelowLine.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.Alignment))]
		[Category("Layout")]
		public DevExpress.Xpf.Charts.ConstantLineTitleAlignment Alignment {
			get { return this.GetValue<DevExpress.Xpf.Charts.ConstantLineTitleAlignment>(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty, typeof(DevExpress.Xpf.Charts.ConstantLineTitle)); }
			set { SetValue(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.Alignment))]
		public System.Windows.Markup.MarkupExtension Alignment_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty, value); }
		}
		/// <summary>
		/// ShowBelowLine is a bool; its _Source companion lets a MarkupExtension supply it instead
		/// of a fixed true or false.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLine))]
		public bool ShowBelowLine {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty, typeof(DevExpress.Xpf.Charts.ConstantLineTitle)); }
			set { SetValue(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLine))]
		public System.Windows.Markup.MarkupExtension ShowBelowLine_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty, value); }
		}
	}
}
