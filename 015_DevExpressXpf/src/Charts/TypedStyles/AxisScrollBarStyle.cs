/*
 * Typed style for AxisScrollBar, with GetTargetType returning that control type. Five scroll-bar
 * properties, Command, MaxValue, MinValue, Orientation and Visible, each come as a pair. In each
 * pair the typed member reads with GetValue and writes with SetValue against the matching
 * AxisScrollBar dependency property. The _Source member stores a MarkupExtension against that same
 * property through SetSource. Because each pair shares one key, the two members are two routes to
 * one setting, and a new property added here needs both halves keyed alike.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class AxisScrollBarStyle : ControlStyle {
		/// <summary>
		/// Returns AxisScrollBar as the target type; every property key below belongs to
		/// AxisScrollBar, so this type and those keys have to stay in step.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.AxisScrollBar);
		}
		/// <summary>
		/// Command pair: the typed member takes an ICommand object and the _Source member a
		/// MarkupExtension, both for AxisScrollBar.CommandProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Command))]
		public System.Windows.Input.ICommand Command {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Command))]
		public System.Windows.Markup.MarkupExtension Command_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisScrollBar.CommandProperty, value); }
		}
		/// <summary>
		/// MaxValue and MinValue are plain doubles written independently, and nothing in this class
		/// checks that MinValue stays below MaxValue, so a style can set either, both or neither in
		/// any order.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MaxValue))]
		public double MaxValue {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MaxValue))]
		public System.Windows.Markup.MarkupExtension MaxValue_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisScrollBar.MaxValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MinValue))]
		public double MinValue {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.MinValue))]
		public System.Windows.Markup.MarkupExtension MinValue_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisScrollBar.MinValueProperty, value); }
		}
		/// <summary>
		/// The typed member takes the WPF Orientation enum, whose named values are Horizontal and
		/// Vertical.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Orientation))]
		public System.Windows.Controls.Orientation Orientation {
			get { return this.GetValue<System.Windows.Controls.Orientation>(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Orientation))]
		public System.Windows.Markup.MarkupExtension Orientation_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisScrollBar.OrientationProperty, value); }
		}
		/// <summary>
		/// Visible is a bool; its _Source companion below lets the value come from a
		/// MarkupExtension instead of a fixed true or false.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Visible))]
		public bool Visible {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty, typeof(DevExpress.Xpf.Charts.AxisScrollBar)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisScrollBar), nameof(DevExpress.Xpf.Charts.AxisScrollBar.Visible))]
		public System.Windows.Markup.MarkupExtension Visible_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisScrollBar.VisibleProperty, value); }
		}
	}
}
