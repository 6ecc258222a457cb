/*
 * Base typed style for Fibonacci indicators, from which FibonacciArcsStyle, FibonacciFansStyle and
 * FibonacciRetracementStyle derive. It exposes the Label element and the ShowLevel23_6 and
 * ShowLevel76_4 switches. Each is read through the inherited GetValue, with its FibonacciIndicator
 * dependency property and owner type, and written through SetValue. Every one has a _Source twin
 * that takes a markup extension for the same property. The trigger extension repeats the three
 * value properties without those twins.
 */
using System;

using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FibonacciIndicatorStyle : FinancialIndicatorStyle {
		/// <summary>
		/// Each derived Fibonacci style overrides this again, so FibonacciIndicator is returned
		/// only when this class is used directly.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(FibonacciIndicator);
		}
		/// <summary>
		/// Label holds an IndicatorLabel object, a type IndicatorLabelStyle targets. The Elements
		/// category sets it apart from the Behavior switches.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "Label")]
		public IndicatorLabel Label {
			get { return GetValue<IndicatorLabel>(FibonacciIndicator.LabelProperty, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.LabelProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "Label")]
		public MarkupExtension Label_Source {
			get { return GetSource_(FibonacciIndicator.LabelProperty); }
			set { SetSource(FibonacciIndicator.LabelProperty, value); ; }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel23_6")]
		public bool ShowLevel23_6 {
			get { return GetValue<bool>(FibonacciIndicator.ShowLevel23_6Property, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.ShowLevel23_6Property, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel23_6")]
		public MarkupExtension ShowLevel23_6_Source {
			get { return GetSource_(FibonacciIndicator.ShowLevel23_6Property); }
			set { SetSource(FibonacciIndicator.ShowLevel23_6Property, value); ; }
		}
		/// <summary>
		/// The two level switches use separate dependency properties, so a style can set one and
		/// leave the other alone.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel76_4")]
		public bool ShowLevel76_4 {
			get { return GetValue<bool>(FibonacciIndicator.ShowLevel76_4Property, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.ShowLevel76_4Property, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel76_4")]
		public MarkupExtension ShowLevel76_4_Source {
			get { return GetSource_(FibonacciIndicator.ShowLevel76_4Property); }
			set { SetSource(FibonacciIndicator.ShowLevel76_4Property, value); ; }
		}
	}
	/// <summary>
	/// Base for the Arcs, Fans and Retracement trigger extensions, each of which adds one switch of
	/// its own on top of these three properties.
	/// </summary>
	public class FibonacciIndicatorTriggerExtension : FinancialIndicatorTriggerExtension {
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "Label")]
		public IndicatorLabel Label {
			get { return GetValue<IndicatorLabel>(FibonacciIndicator.LabelProperty, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.LabelProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel23_6")]
		public bool ShowLevel23_6 {
			get { return GetValue<bool>(FibonacciIndicator.ShowLevel23_6Property, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.ShowLevel23_6Property, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciIndicator), "ShowLevel76_4")]
		public bool ShowLevel76_4 {
			get { return GetValue<bool>(FibonacciIndicator.ShowLevel76_4Property, typeof(FibonacciIndicator)); }
			set { SetValue(FibonacciIndicator.ShowLevel76_4Property, value); }
		}
	}
}
