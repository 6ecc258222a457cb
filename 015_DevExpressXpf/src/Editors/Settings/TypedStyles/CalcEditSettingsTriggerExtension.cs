/*
 * Mirrors the calculator settings values for trigger use. IsPopupAutoWidth and Precision map to
 * the same CalcEditSettings fields as in CalcEditSettingsStyle, but neither has a _Source member,
 * so only plain values can be given here.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    public class CalcEditSettingsTriggerExtension : PopupBaseEditSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "IsPopupAutoWidth")]
        public bool IsPopupAutoWidth {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "Precision")]
        public int Precision {
            // The getter passes CalcEditSettings as the owner type, matching the attribute above
            // it.
            get { return this.GetValue<int>(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty, typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty, value); }
        }
    }
}
