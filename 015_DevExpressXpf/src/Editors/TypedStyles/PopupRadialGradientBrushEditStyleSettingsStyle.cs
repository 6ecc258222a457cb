/*
 * Retargets the brush-base style-settings style to PopupRadialGradientBrushEditStyleSettings and
 * declares no other members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupRadialGradientBrushEditStyleSettingsStyle : PopupBrushEditStyleSettingsBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.PopupRadialGradientBrushEditStyleSettings);
        }
    }
}
