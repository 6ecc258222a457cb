/*
 * Builds a two-level chain of typed styles for brush edit style settings. The base pair targets
 * BrushEditStyleSettingsBase, and the solid-colour pair derives from it and only overrides the
 * target type.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class BrushEditStyleSettingsBaseStyle : BaseEditStyleSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(BrushEditStyleSettingsBase);
		}
	}
	public class BrushEditStyleSettingsBaseTriggerExtension : BaseEditStyleSettingsTriggerExtension {
	}
	public class SolidColorBrushEditStyleSettingsStyle : BrushEditStyleSettingsBaseStyle {
		protected override Type GetTargetType() {
			return typeof(SolidColorBrushEditStyleSettings);
		}
	}
	public class SolidColorBrushEditStyleSettingsTriggerExtension : BrushEditStyleSettingsBaseTriggerExtension {
	}
}
