/*
 * Adds the ShowLevel100 switch for FibonacciArcs on top of Label, ShowLevel23_6 and ShowLevel76_4,
 * which come from FibonacciIndicatorStyle. The flag is read and written through
 * FibonacciArcs.ShowLevel100Property by the inherited GetValue and SetValue. ShowLevel100_Source
 * accepts a markup extension for the same property.
 */
using System;

using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FibonacciArcsStyle : FibonacciIndicatorStyle {
		protected override System.Type GetTargetType() {
			return typeof(FibonacciArcs);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciArcs), "ShowLevel100")]
		public bool ShowLevel100 {
			get { return GetValue<bool>(FibonacciArcs.ShowLevel100Property, typeof(FibonacciArcs)); }
			set { SetValue(FibonacciArcs.ShowLevel100Property, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciArcs), "ShowLevel100")]
		public MarkupExtension ShowLevel100_Source {
			get { return GetSource_(FibonacciArcs.ShowLevel100Property); }
			set { SetSource(FibonacciArcs.ShowLevel100Property, value); ; }
		}
	}
	/// <summary>
	/// Trigger form that exposes ShowLevel100 next to the inherited Label and level switches, with
	/// no _Source twin.
	/// </summary>
	public class FibonacciArcsTriggerExtension : FibonacciIndicatorTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciArcs), "ShowLevel100")]
		public bool ShowLevel100 {
			get { return GetValue<bool>(FibonacciArcs.ShowLevel100Property, typeof(FibonacciArcs)); }
			set { SetValue(FibonacciArcs.ShowLevel100Property, value); }
		}
	}
}
