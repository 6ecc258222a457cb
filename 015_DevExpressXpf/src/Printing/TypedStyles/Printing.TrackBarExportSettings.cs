/*
 * Typed style and trigger for TrackBarExportSettings' three int properties: Maximum, Minimum and
 * Position. Each is read through GetValue with the settings field and TrackBarExportSettings as
 * the owner, and written through SetValue. The style adds a _Source partner for each property to
 * take markup-extension values, while the trigger extension exposes only the typed ints. Both
 * classes derive from the generic typed bases without a target-type override.
 */
using DevExpress.Utils.Design;
using DevExpress.Xpf.Printing;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Printing.TypedStyles {
	public class TrackBarExportSettingsStyle : TypedStyleBase {
		/// <summary>
		/// Setters pass values straight through, so this class keeps no order among Minimum,
		/// Position and Maximum. A style that sets Minimum 10 and Maximum 5 has both values
		/// forwarded unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Maximum")]
		public int Maximum { get { return GetValue<int>(TrackBarExportSettings.MaximumProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.MaximumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Maximum")]
		public MarkupExtension Maximum_Source { get { return GetSource_(TrackBarExportSettings.MaximumProperty); } set { SetSource(TrackBarExportSettings.MaximumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Minimum")]
		public int Minimum { get { return GetValue<int>(TrackBarExportSettings.MinimumProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.MinimumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Minimum")]
		public MarkupExtension Minimum_Source { get { return GetSource_(TrackBarExportSettings.MinimumProperty); } set { SetSource(TrackBarExportSettings.MinimumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Position")]
		public int Position { get { return GetValue<int>(TrackBarExportSettings.PositionProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.PositionProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Position")]
		public MarkupExtension Position_Source { get { return GetSource_(TrackBarExportSettings.PositionProperty); } set { SetSource(TrackBarExportSettings.PositionProperty, value); } }
	}
	/// <summary>
	/// Each trigger property wraps the same dependency property as its style namesake. A condition
	/// on Position here and a setter on Position above therefore address the same value.
	/// </summary>
	public class TrackBarExportSettingsTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Maximum")]
		public int Maximum { get { return GetValue<int>(TrackBarExportSettings.MaximumProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.MaximumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Minimum")]
		public int Minimum { get { return GetValue<int>(TrackBarExportSettings.MinimumProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.MinimumProperty, value); } }
		[DXTypedStyleDescription(typeof(TrackBarExportSettings), "Position")]
		public int Position { get { return GetValue<int>(TrackBarExportSettings.PositionProperty, typeof(TrackBarExportSettings)); } set { SetValue(TrackBarExportSettings.PositionProperty, value); } }
	}
}
