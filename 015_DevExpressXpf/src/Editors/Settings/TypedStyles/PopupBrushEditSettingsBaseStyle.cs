/*
 * Narrows the popup settings style to brush editor settings. It inherits every popup member from
 * PopupBaseEditSettingsStyle and retargets the style to PopupBrushEditSettingsBase. It adds
 * AllowEditBrushType and its _Source twin, both keyed by
 * PopupBrushEditSettingsBase.AllowEditBrushTypeProperty.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    public class PopupBrushEditSettingsBaseStyle : PopupBaseEditSettingsStyle {
        /// <summary>
        /// Returning PopupBrushEditSettingsBase replaces the parent class's PopupBaseEditSettings
        /// target.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase), "AllowEditBrushType")]
        public bool AllowEditBrushType {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase), "AllowEditBrushType")]
        public System.Windows.Markup.MarkupExtension AllowEditBrushType_Source {
            // Source twin, sharing its field key with AllowEditBrushType.
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBrushEditSettingsBase.AllowEditBrushTypeProperty, value); }
        }
    }
}
