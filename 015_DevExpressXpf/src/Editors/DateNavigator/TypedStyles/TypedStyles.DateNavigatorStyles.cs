/*
 * Declares property-less style and trigger-extension types for the date navigator's style
 * settings. The two style classes differ only in the target type they report, and each trigger
 * extension follows the same inheritance chain as its style.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using System;
using System.Windows.TypedStyles;

namespace DevExpress.Xpf.Editors.DateNavigator.TypedStyles {
	public class DateNavigatorStyleSettingsBaseStyle : FrameworkContentElementStyle {
		protected override Type GetTargetType() { return typeof(DateNavigatorStyleSettingsBase); }
	}
	public class DateNavigatorStyleSettingsBaseTriggerExtension : FrameworkContentElementTriggerExtension {
	}
	public class DateNavigatorStyleSettingsStyle : DateNavigatorStyleSettingsBaseStyle {
		protected override Type GetTargetType() { return typeof(DateNavigatorStyleSettings); }
	}
	public class DateNavigatorStyleSettingsTriggerExtension : DateNavigatorStyleSettingsBaseTriggerExtension {
	}
}
