/*
 * Typed style for FibonacciRetracement that adds the ShowAdditionalLevels flag to the Label and
 * level switches inherited from FibonacciIndicatorStyle. The flag reads and writes
 * FibonacciRetracement.ShowAdditionalLevelsProperty through the inherited GetValue and SetValue.
 * ShowAdditionalLevels_Source routes a markup extension to that same property through SetSource.
 */
using System;

using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class FibonacciRetracementStyle : FibonacciIndicatorStyle {
		protected override System.Type GetTargetType() {
			return typeof(FibonacciRetracement);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciRetracement), "ShowAdditionalLevels")]
		public bool ShowAdditionalLevels {
			get { return GetValue<bool>(FibonacciRetracement.ShowAdditionalLevelsProperty, typeof(FibonacciRetracement)); }
			set { SetValue(FibonacciRetracement.ShowAdditionalLevelsProperty, value); }
		}
		/// <summary>
		/// Alternative to the plain boolean: assigning a markup extension here addresses the same
		/// dependency property as ShowAdditionalLevels.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciRetracement), "ShowAdditionalLevels")]
		public MarkupExtension ShowAdditionalLevels_Source {
			get { return GetSource_(FibonacciRetracement.ShowAdditionalLevelsProperty); }
			set { SetSource(FibonacciRetracement.ShowAdditionalLevelsProperty, value); ; }
		}
	}
	/// <summary>
	/// Trigger form that declares ShowAdditionalLevels without a _Source twin.
	/// </summary>
	public class FibonacciRetracementTriggerExtension : FibonacciIndicatorTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(FibonacciRetracement), "ShowAdditionalLevels")]
		public bool ShowAdditionalLevels {
			get { return GetValue<bool>(FibonacciRetracement.ShowAdditionalLevelsProperty, typeof(FibonacciRetracement)); }
			set { SetValue(FibonacciRetracement.ShowAdditionalLevelsProperty, value); }
		}
	}
}
