/*
 * Trigger-extension form of the AxisScrollBar properties Command, MaxValue, MinValue, Orientation
 * and Visible, each keyed on the same AxisScrollBar dependency property that AxisScrollBarStyle
 * uses. Getters go through the generic GetValue with AxisScrollBar as owner type, and setters go
 * through SetValue. Unlike the style, this class has no _Source members and no GetTargetType
 * override, so every value here is given as a typed object.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class AxisScrollBarTriggerExtension : ControlTriggerExtension {
		#region Properties

		/// <summary>
		/// Command takes an ICommand object directly, keyed on AxisScrollBar.CommandProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Command))]
		public System.Windows.Input.ICommand Command {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty, value); }
		}
		/// <summary>
		/// MaxValue and MinValue are independent doubles here, as in the style; this class enforces
		/// no ordering between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MaxValue))]
		public double MaxValue {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MinValue))]
		public double MinValue {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty, value); }
		}
		/// <summary>
		/// Orientation takes the WPF Orientation enum, keyed on AxisScrollBar.OrientationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Orientation))]
		public System.Windows.Controls.Orientation Orientation {
			get { return this.GetValue<System.Windows.Controls.Orientation>(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty, value); }
		}
		/// <summary>
		/// Visible takes a bool keyed on AxisScrollBar.VisibleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Visible))]
		public bool Visible {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty, value); }
		}

		#endregion
	}
}
