/*
 * Trigger extension that exposes ToggleSwitchEditSettings' eight dependency properties as typed
 * CLR properties, built on BaseEditSettingsTriggerExtension. Each getter calls GetValue with the
 * settings property field and the ToggleSwitchEditSettings type, and each setter forwards to
 * SetValue. There are no _Source members, so only literal typed values can be assigned through
 * this class.
 */
using DevExpress.Utils.Design;
using DevExpress.Xpf.Editors;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	public class ToggleSwitchEditSettingsTriggerExtension : BaseEditSettingsTriggerExtension {
		/// <summary>
		/// Checked and unchecked state content come in pairs: an object for the content and a
		/// DataTemplate for it. Each member of a pair addresses its own dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContent")]
		public object CheckedStateContent { get { return GetValue<object>(ToggleSwitchEditSettings.CheckedStateContentProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.CheckedStateContentProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContentTemplate")]
		public DataTemplate CheckedStateContentTemplate { get { return GetValue<DataTemplate>(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty, value); } }
		/// <summary>
		/// ClickMode is the WPF enum with Release, Press and Hover, and it passes to SetValue
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ClickMode")]
		public ClickMode ClickMode { get { return GetValue<ClickMode>(ToggleSwitchEditSettings.ClickModeProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.ClickModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ContentPlacement")]
		public ToggleSwitchContentPlacement ContentPlacement { get { return GetValue<ToggleSwitchContentPlacement>(ToggleSwitchEditSettings.ContentPlacementProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.ContentPlacementProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "EnableAnimation")]
		public bool EnableAnimation { get { return GetValue<bool>(ToggleSwitchEditSettings.EnableAnimationProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.EnableAnimationProperty, value); } }
		/// <summary>
		/// IsThreeState is a bool forwarded to SetValue; this class ties it to no other member.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "IsThreeState")]
		public bool IsThreeState { get { return GetValue<bool>(ToggleSwitchEditSettings.IsThreeStateProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.IsThreeStateProperty, value); } }
		/// <summary>
		/// Mirrors CheckedStateContent for the unchecked state, and the two are set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContent")]
		public object UncheckedStateContent { get { return GetValue<object>(ToggleSwitchEditSettings.UncheckedStateContentProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.UncheckedStateContentProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContentTemplate")]
		public DataTemplate UncheckedStateContentTemplate { get { return GetValue<DataTemplate>(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty, typeof(ToggleSwitchEditSettings)); } set { SetValue(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty, value); } }
	}
}
