/*
 * Adds the ShowLevel0 switch for FibonacciFans to the Label and level switches inherited from
 * FibonacciIndicatorStyle. Reads and writes go through FibonacciFans.ShowLevel0Property via the
 * inherited GetValue and SetValue helpers. ShowLevel0_Source offers a markup-extension route to
 * the same flag.
 */
using System;

using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FibonacciFansStyle : FibonacciIndicatorStyle {
		protected override System.Type GetTargetType() {
			return typeof(FibonacciFans);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciFans), "ShowLevel0")]
		public bool ShowLevel0 {
			get { return GetValue<bool>(FibonacciFans.ShowLevel0Property, typeof(FibonacciFans)); }
			set { SetValue(FibonacciFans.ShowLevel0Property, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciFans), "ShowLevel0")]
		public MarkupExtension ShowLevel0_Source {
			get { return GetSource_(FibonacciFans.ShowLevel0Property); }
			set { SetSource(FibonacciFans.ShowLevel0Property, value); ; }
		}
	}
	/// <summary>
	/// Mirrors ShowLevel0 for triggers; unlike the style, it has no _Source form.
	/// </summary>
	public class FibonacciFansTriggerExtension : FibonacciIndicatorTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciFans), "ShowLevel0")]
		public bool ShowLevel0 {
			get { return GetValue<bool>(FibonacciFans.ShowLevel0Property, typeof(FibonacciFans)); }
			set { SetValue(FibonacciFans.ShowLevel0Property, value); }
		}
	}
}
