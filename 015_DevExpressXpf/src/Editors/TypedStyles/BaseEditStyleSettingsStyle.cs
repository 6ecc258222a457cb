/*
 * Style and trigger pair targeting BaseEditStyleSettings: the style only overrides GetTargetType,
 * and the trigger extension adds no members to its base.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class BaseEditStyleSettingsStyle : FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(BaseEditStyleSettings);
		}
	}
	public class BaseEditStyleSettingsTriggerExtension : FrameworkElementTriggerExtension {
	}
}
