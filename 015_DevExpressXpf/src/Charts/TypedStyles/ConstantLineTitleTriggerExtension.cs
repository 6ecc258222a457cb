/*
 * Trigger-extension counterpart of ConstantLineTitleStyle, built on
 * AxisElementTitleBaseTriggerExtension, exposing Alignment and ShowBelowLine keyed on the same
 * ConstantLineTitle dependency properties. Values are read through GetValue with ConstantLineTitle
 * as owner and written through SetValue. There are no _Source members, so only typed values can be
 * given.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	public class ConstantLineTitleTriggerExtension : AxisElementTitleBaseTriggerExtension {
		#region Properties

		/// <summary>
		/// Alignment takes a ConstantLineTitleAlignment enum value and ShowBelowLine below takes a
		/// bool, both in the Layout category.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.Alignment))]
		public DevExpress.Xpf.Charts.ConstantLineTitleAlignment Alignment {
			get { return this.GetValue<DevExpress.Xpf.Charts.ConstantLineTitleAlignment>(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty, typeof(DevExpress.Xpf.Charts.ConstantLineTitle)); }
			set { SetValue(DevExpress.Xpf.Charts.ConstantLineTitle.AlignmentProperty, value); }
		}
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ConstantLineTitle), nameof(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLine))]
		public bool ShowBelowLine {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty, typeof(DevExpress.Xpf.Charts.ConstantLineTitle)); }
			set { SetValue(DevExpress.Xpf.Charts.ConstantLineTitle.ShowBelowLineProperty, value); }
		}

		#endregion
	}
}
