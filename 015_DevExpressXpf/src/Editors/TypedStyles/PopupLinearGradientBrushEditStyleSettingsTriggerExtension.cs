/*
 * An empty linear gradient trigger extension over the brush-base style-settings trigger extension.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupLinearGradientBrushEditStyleSettingsTriggerExtension : PopupBrushEditStyleSettingsBaseTriggerExtension {
    }
}
