/*
 * Binds AddIndicatorControl into the typed-style scheme: the trigger extension adds nothing and
 * the style only overrides its target type, so all settable properties come from the
 * ChartDesignerGalleryControlBase pair.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.AddIndicatorControlStyle;
	using DevExpress.Xpf.TypedStyles;
	
	public class AddIndicatorControlTriggerExtension : ChartDesignerGalleryControlBaseTriggerExtension {
	}

	#region #ME
	public class AddIndicatorControlStyle : ChartDesignerGalleryControlBaseStyle {
		protected override Type GetTargetType()
		{
			return typeof(AddIndicatorControl);
		}
	}
	#endregion #ME
}
