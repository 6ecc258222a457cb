/*
 * Points the inherited popup style-settings style at PopupBrushEditStyleSettingsBase and adds no
 * new members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupBrushEditStyleSettingsBaseStyle : PopupBaseEditStyleSettingsStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.PopupBrushEditStyleSettingsBase);
        }
    }
}
