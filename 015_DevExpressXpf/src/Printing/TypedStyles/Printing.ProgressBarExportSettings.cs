/*
 * Typed style and trigger for ProgressBarExportSettings' single Position property, an int. The
 * style adds a Position_Source that stores a MarkupExtension through SetSource, while the trigger
 * has only the typed value. The wrapper forwards values to SetValue with no range check of its
 * own.
 */
using DevExpress.Utils.Design;
using DevExpress.Xpf.Printing;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Printing.TypedStyles {
	public class ProgressBarExportSettingsStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(ProgressBarExportSettings), "Position")]
		public int Position { get { return GetValue<int>(ProgressBarExportSettings.PositionProperty, typeof(ProgressBarExportSettings)); } set { SetValue(ProgressBarExportSettings.PositionProperty, value); } }
		[DXTypedStyleDescription(typeof(ProgressBarExportSettings), "Position")]
		public MarkupExtension Position_Source { get { return GetSource_(ProgressBarExportSettings.PositionProperty); } set { SetSource(ProgressBarExportSettings.PositionProperty, value); } }
	}
	public class ProgressBarExportSettingsTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(ProgressBarExportSettings), "Position")]
		public int Position { get { return GetValue<int>(ProgressBarExportSettings.PositionProperty, typeof(ProgressBarExportSettings)); } set { SetValue(ProgressBarExportSettings.PositionProperty, value); } }
	}
}
