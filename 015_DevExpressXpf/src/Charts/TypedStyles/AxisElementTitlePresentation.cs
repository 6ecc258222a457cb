/*
 * Connects typed styles and triggers to the axis element title presentation classes. Each style
 * reports its target element type through GetTargetType, and the trigger extensions add no members
 * of their own.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	public class AxisElementTitlePresentationStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(AxisElementTitlePresentation); }

	}

	public class AxisElementTitlePresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
	/// <summary>
	/// Derives from the axis element title style, so constant line title styles inherit that setup
	/// and only change the reported target type.
	/// </summary>
	public class ConstantLineTitlePresentationStyle : AxisElementTitlePresentationStyle {
		protected override Type GetTargetType() { return typeof(ConstantLineTitlePresentation); }

	}

	public class ConstantLineTitlePresentationTriggerExtension : AxisElementTitlePresentationTriggerExtension {
	}
}
