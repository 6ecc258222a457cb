/*
 * Builds a hierarchy of property-less style and trigger-extension types for track bar style
 * settings. The zoom and range styles derive from the base track bar style, and the zoom-range
 * style derives from the range one. Each style overrides only the target type it reports, and each
 * trigger extension derives from the trigger extension that matches its style's base.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class TrackBarStyleSettingsStyle : BaseEditStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(TrackBarStyleSettings); }
	}
	public class TrackBarStyleSettingsTriggerExtension : BaseEditStyleSettingsTriggerExtension {
	}
	public class TrackBarZoomStyleSettingsStyle : TrackBarStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(TrackBarZoomStyleSettings); }
	}
	public class TrackBarZoomStyleSettingsTriggerExtension : TrackBarStyleSettingsTriggerExtension {
	}
	public class TrackBarRangeStyleSettingsStyle : TrackBarStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(TrackBarRangeStyleSettings); }
	}
	public class TrackBarRangeStyleSettingsTriggerExtension : TrackBarStyleSettingsTriggerExtension {
	}
	public class TrackBarZoomRangeStyleSettingsStyle : TrackBarRangeStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(TrackBarZoomRangeStyleSettings); }
	}
	public class TrackBarZoomRangeStyleSettingsTriggerExtension : TrackBarRangeStyleSettingsTriggerExtension {
	}
}
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	/// <summary>
	/// Sits in an Internal namespace and derives from the public TrackBarStyleSettingsStyle by its
	/// full type name, not from the range style.
	/// </summary>
	public class TrackBarScrollableRangeStyleSettingsStyle : DevExpress.Xpf.Editors.TypedStyles.TrackBarStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(TrackBarScrollableRangeStyleSettings); }
	}
	public class TrackBarScrollableRangeStyleSettingsTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.TrackBarStyleSettingsTriggerExtension {
	}
	/// <summary>
	/// Chains one level further and reports RangeEditScrollerStyleSettings as the target.
	/// </summary>
	public class RangeEditScrollerStyleSettingsStyle : TrackBarScrollableRangeStyleSettingsStyle {
		protected override Type GetTargetType() { return typeof(RangeEditScrollerStyleSettings); }
	}
	public class RangeEditScrollerStyleSettingsTriggerExtension : TrackBarScrollableRangeStyleSettingsTriggerExtension {
	}
}
