/*
 * An empty subclass of the button-edit style-settings trigger extension that adds no members.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupBaseEditStyleSettingsTriggerExtension : ButtonEditStyleSettingsTriggerExtension {
    }
}
