/*
 * Styles AdornerWindowContent elements by reusing DecoratorStyle and reporting
 * AdornerWindowContent as the target type.
 */
using System;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AdornerWindowContentStyle : System.Windows.Controls.TypedStyles.DecoratorStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.Platform.AdornerWindowContent); }
	}
}
