/*
 * Adds two boolean LookUpEditSettings properties to a trigger extension built on
 * LookUpEditSettingsBaseTriggerExtension. Each getter calls GetValue with a LookUpEditSettings
 * dependency property identifier and owner type, and each setter calls SetValue under the same
 * identifier.
 */
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.LookUp;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.LookUp.TypedStyles {
	public class LookUpEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.LookUpEditSettingsBaseTriggerExtension {
		/// <summary>
		/// The generic argument bool must match the declared property type, so the two change
		/// together.
		/// </summary>
		[DXTypedStyleDescription(typeof(LookUpEditSettings), "AutoPopulateColumns")]
		public bool AutoPopulateColumns { get { return GetValue<bool>(LookUpEditSettings.AutoPopulateColumnsProperty, typeof(LookUpEditSettings)); } set { SetValue(LookUpEditSettings.AutoPopulateColumnsProperty, value); } }
		[DXTypedStyleDescription(typeof(LookUpEditSettings), "IsPopupAutoWidth")]
		public bool IsPopupAutoWidth { get { return GetValue<bool>(LookUpEditSettings.IsPopupAutoWidthProperty, typeof(LookUpEditSettings)); } set { SetValue(LookUpEditSettings.IsPopupAutoWidthProperty, value); } }
	}
}
