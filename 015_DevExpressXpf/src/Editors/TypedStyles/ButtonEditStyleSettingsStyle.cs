/*
 * Retargets the text-edit settings style to ButtonEditStyleSettings through GetTargetType; the
 * paired trigger extension inherits everything from the text-edit settings trigger unchanged.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class ButtonEditStyleSettingsStyle : TextEditStyleSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(ButtonEditStyleSettings);
		}
	}
	public class ButtonEditStyleSettingsTriggerExtension : TextEditStyleSettingsTriggerExtension {
	}
}
