/*
 * Retargets the BaseEditStyleSettings style and trigger to EditStyleSettings without adding
 * properties, so both expose only what their base classes declare.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class EditStyleSettingsStyle : BaseEditStyleSettingsStyle {
		protected override Type GetTargetType() {
			return typeof(EditStyleSettings);
		}
	}
	public class EditStyleSettingsTriggerExtension : BaseEditStyleSettingsTriggerExtension {
	}
}
