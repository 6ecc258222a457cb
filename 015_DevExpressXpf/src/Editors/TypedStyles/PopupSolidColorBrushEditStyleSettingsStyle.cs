/*
 * Retargets the brush-base style-settings style to PopupSolidColorBrushEditStyleSettings and
 * declares no other members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupSolidColorBrushEditStyleSettingsStyle : PopupBrushEditStyleSettingsBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.PopupSolidColorBrushEditStyleSettings);
        }
    }
}
