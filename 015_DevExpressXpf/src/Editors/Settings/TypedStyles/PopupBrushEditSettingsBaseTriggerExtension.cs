/*
 * Trigger counterpart of the brush settings style. It adds AllowEditBrushType as a plain bool on
 * top of the popup trigger values, forwarding to the same PopupBrushEditSettingsBase field, and
 * has no _Source member.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    public class PopupBrushEditSettingsBaseTriggerExtension : PopupBaseEditSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase), "AllowEditBrushType")]
        public bool AllowEditBrushType {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty, value); }
        }
    }
}
