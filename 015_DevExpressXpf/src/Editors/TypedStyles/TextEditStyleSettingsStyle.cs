/*
 * Retargets the base-edit settings style to TextEditStyleSettings through GetTargetType, and the
 * button-edit settings style derives from it; its trigger extension adds no members.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class TextEditStyleSettingsStyle : BaseEditStyleSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(TextEditStyleSettings);
		}
	}
	public class TextEditStyleSettingsTriggerExtension : BaseEditStyleSettingsTriggerExtension {
	}
}
