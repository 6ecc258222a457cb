/*
 * Typed style and trigger classes for two report designer containers: SizeOptimizer, styled as a
 * Decorator, and XRScrollViewer, styled as a ScrollViewer.
 */
using System;
using System.Windows;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Printing;
using DevExpress.XtraPrinting;
using System.Windows.Media.Effects;
using DevExpress.XtraPrinting.Drawing;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Declares no properties. Its setters come from DecoratorStyle, and only the target type
	/// differs.
	/// </summary>
	public class SizeOptimizerStyle : System.Windows.Controls.TypedStyles.DecoratorStyle {
		protected override Type GetTargetType() {
			return typeof(SizeOptimizer);
		}
	}
	public class SizeOptimizerTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
	}
	/// <summary>
	/// Same pattern over ScrollViewerStyle, retargeted at XRScrollViewer.
	/// </summary>
	public class XRScrollViewerStyle : System.Windows.Controls.TypedStyles.ScrollViewerStyle {
		protected override Type GetTargetType() {
			return typeof(XRScrollViewer);
		}
	}
	public class XRScrollViewerTriggerExtension : System.Windows.Controls.TypedStyles.ScrollViewerTriggerExtension {
	}

}
