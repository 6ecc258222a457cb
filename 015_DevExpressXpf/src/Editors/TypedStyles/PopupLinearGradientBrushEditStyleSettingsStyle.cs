/*
 * Retargets the brush-base style-settings style to PopupLinearGradientBrushEditStyleSettings and
 * declares no other members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupLinearGradientBrushEditStyleSettingsStyle : PopupBrushEditStyleSettingsBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.PopupLinearGradientBrushEditStyleSettings);
        }
    }
}
