/*
 * Pairs a style and a trigger extension for BrushEditSettingsBase. Neither adds members, so the
 * style only changes the target type and inherits the rest from BaseEditSettingsStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Settings.TypedStyles{
	public class BrushEditSettingsBaseStyle : BaseEditSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(BrushEditSettingsBase);
		}
	}
	public class BrushEditSettingsBaseTriggerExtension : BaseEditSettingsTriggerExtension {
	}
}
