/*
 * Connects typed styles and triggers to the chart items control, and through subclasses to the
 * constant line title items control.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;
	using System.Windows.Controls.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	public class ChartItemsControlStyle : ItemsControlStyle {
		protected override Type GetTargetType() { return typeof(ChartItemsControl); }

	}

	public class ChartItemsControlTriggerExtension : ItemsControlTriggerExtension {
	}
	/// <summary>
	/// Only the target type changes here. All other behaviour comes from the chart items control
	/// style it derives from.
	/// </summary>
	public class ConstantLineTitleItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() { return typeof(ConstantLineTitleItemsControl); }

	}

	public class ConstantLineTitleItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
	}
}
